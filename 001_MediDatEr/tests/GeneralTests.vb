Imports System.Reflection
Imports MediDatEr.My

''' <summary>The general jobs of the user window and of the main window's menus and toolbar.</summary>
Public Class GeneralTests
    Private Shared ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")

    ''' <summary>Backup of all users: the folder picked in the folder dialog gets the Benutzer folder
    ''' and the appointments, weights and reports beside it.</summary>
    <Fact>
    Public Sub BackupAllUsers()
        Dim ziel As String = Path.Combine(Home, "Sicherung")
        If Directory.Exists(ziel) Then Directory.Delete(ziel, True)
        Directory.CreateDirectory(ziel)
        Run(Sub()
                Dim f As frmAnlegen = UserTests.Start()
                UserTests.CreateUser(f, "Anna")
                UserTests.CreateUser(f, "Berta")
                f.btnStart.PerformClick()
                UserTests.AddData(MyProject.Forms.frmMediDatErf)
                f = MyProject.Forms.frmAnlegen
                f.Show()
                Answer("Browse For Folder", Sub(d)
                                                Dim tree As Control = d.Controls.Cast(Of Control).First(Function(c) c.GetType().Name = "FolderBrowserTreeView")
                                                tree.GetType().GetProperty("SelectedPath").SetValue(tree, ziel)
                                                d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                            End Sub)
                Answer("gesichert nach", DialogResult.OK)
                f.btnSicherung.PerformClick()
            End Sub)
        Assert.True(File.Exists(Path.Combine(ziel, "Benutzer", "Anna.vrm")))
        Assert.True(File.Exists(Path.Combine(ziel, "Benutzer", "Berta.vrm")))
        Assert.True(File.Exists(Path.Combine(ziel, "Termine", "Berta-Termine.dat")))
        Assert.True(File.Exists(Path.Combine(ziel, "Gewicht", "Berta-Gewicht.dat")))
        Assert.True(Directory.Exists(Path.Combine(ziel, "Berichte-Berta")))
    End Sub

    ''' <summary>Quit from every quit button and menu, each on its tab, as a mouse click (Click, then
    ''' MouseClick): the changed lab table is saved, the window layout is written once per click
    ''' (a watcher counts), the window closes.</summary>
    <Fact>
    Public Sub QuitFromEveryButton()
        Dim labor As String = Path.Combine(Home, "VR-MediDatEr", "Benutzer", "AnnaLaborwerte.dat")
        Dim formInfo As String = Path.Combine(Home, "VR-MediDatEr", "FormInfo.dat")
        Run(Sub()
                UserTests.CreateUser(UserTests.Start(), "Anna")
                For Each quit In {"mnuEnde", "tlbBeenden", "btnClose", "btnEndLab", "btnNiereEnd", "Button2"}
                    Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
                    f.Show()
                    f.btnStart.PerformClick()
                    Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                    m.TabControl1.SelectedIndex = 1
                    m.tabLabor.Row = 3
                    m.btnLabInsertZeile.PerformClick()
                    Dim rows As Integer = m.tabLabor.Rows.Count
                    If File.Exists(formInfo) Then File.Delete(formInfo)
                    Dim saves As Integer = 0
                    Dim w As New FileSystemWatcher(Path.GetDirectoryName(formInfo), "FormInfo.dat")
                    AddHandler w.Created, Sub() Threading.Interlocked.Increment(saves)
                    w.EnableRaisingEvents = True
                    Dim c As Object = m.GetType().GetProperty(quit, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(m)
                    If TypeOf c Is Control Then
                        Dim page As Control = c
                        Do Until TypeOf page Is TabPage : page = page.Parent : Loop
                        m.TabControl1.SelectedTab = page
                        Click(c)
                    Else
                        c.PerformClick()
                    End If
                    Application.DoEvents()
                    Threading.Thread.Sleep(300) : w.Dispose()
                    Assert.Equal(1, saves)
                    Assert.True(m.IsDisposed, quit)
                    Assert.Equal(rows - 1, File.ReadAllLines(labor).Length)
                Next
            End Sub)
    End Sub

    ''' <summary>Opens the main window for a new user Anna in a fresh data folder.</summary>
    Friend Shared Function OpenMain() As frmMediDatErf
        Dim f As frmAnlegen = UserTests.Start()
        UserTests.CreateUser(f, "Anna")
        f.btnStart.PerformClick()
        Return MyProject.Forms.frmMediDatErf
    End Function

    ''' <summary>Info and order info show frmInfo; the three help overlays open and close on a key;
    ''' the desktop link points at MediDatEr.exe.</summary>
    <Fact>
    Public Sub InfoHelpAndDesktopLink()
        Dim link As String = Path.Combine(Home, "Desktop", "MediDatEr.lnk")
        Directory.CreateDirectory(Path.GetDirectoryName(link))
        If File.Exists(link) Then File.Delete(link)
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                For Each item In {m.InfoToolStripMenuItem, m.mnuINfBest}
                    Answer("frmInfo", DialogResult.OK)
                    item.PerformClick()
                    Assert.StartsWith("Version ", MyProject.Forms.frmInfo.lblVersion.Text)
                    MyProject.Forms.frmInfo = Nothing ' no timer tick between two dialogs: Ui would take it as seen
                Next
                For Each hilfe In {"frmHilfeBlutdruck", "frmHilfeLabor", "frmHilfeNiere"}
                    Answer(hilfe, Sub(d) Press(d, Keys.Escape))
                Next
                m.mnuHilfeBlutdr.PerformClick()
                m.mnuHilfeLab.PerformClick()
                m.mnuHilfeNiere.PerformClick()
                Assert.False(MyProject.Forms.frmHilfeNiere.Visible)
                m.mnuVerknuepf.PerformClick()
            End Sub)
        Assert.Contains("Path=" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MediDatEr.exe"), File.ReadAllLines(link).Select(Function(z) z.Replace("\", "/")))
    End Sub

    ''' <summary>Options from the menu (black-and-white print) and from the toolbar (lab print
    ''' columns, no appointment reminder) last after "Programm beenden" and a new start.</summary>
    <Fact>
    Public Sub OptionsLastAfterRestart()
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                Answer("frmOptionen", Sub(d)
                                          Dim o As frmOptionen = CType(d, frmOptionen)
                                          o.chkSwBlutdr.Checked = True
                                          o.OK_Button.PerformClick()
                                      End Sub)
                m.mnuOpt.PerformClick()
                MyProject.Forms.frmOptionen = Nothing ' no timer tick between two dialogs: Ui would take it as seen
                Answer("frmOptionen", Sub(d)
                                          Dim o As frmOptionen = CType(d, frmOptionen)
                                          o.opt2SpLabNi.Checked = True
                                          o.chkTermin.Checked = False
                                          o.OK_Button.PerformClick()
                                      End Sub)
                m.tlbOpt.PerformClick()
                m.mnuEnde.PerformClick()
                Application.DoEvents()
                termin = True : SwBlutdr = False ' as a new process starts, before the options file is read
                Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
                f.Show()
                f.btnStart.PerformClick()
                Answer("frmOptionen", DialogResult.Cancel)
                MyProject.Forms.frmMediDatErf.mnuOpt.PerformClick()
                Dim opt As frmOptionen = MyProject.Forms.frmOptionen
                Assert.True(opt.opt2SpLabNi.Checked)
                Assert.False(opt.chkTermin.Checked)
                Assert.True(opt.chkSwBlutdr.Checked)
            End Sub)
    End Sub

    ''' <summary>The build puts Zuzahlungsrechner beside MediDatEr; laid out so beside the program here,
    ''' it shows tlbZuz, and the toolbar button and the menu start that file (each started process
    ''' is found by its command line and ended).</summary>
    <Fact>
    Public Sub StartCoPaymentCalculator()
        Dim gebaut As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "bin", "Debug", "net48", "Zuzahlungsrechner")
        Dim beiseite As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Zuzahlungsrechner")
        Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(gebaut, beiseite, True)
        Try
            Run(Sub()
                    Dim m As frmMediDatErf = OpenMain()
                    Assert.True(m.tlbZuz.Visible)
                    For Each start As ToolStripItem In {m.tlbZuz, m.mnuZuz}
                        start.PerformClick()
                        Dim p As Integer = 0
                        For wait As Integer = 1 To 100
                            p = Zuz()
                            If p <> 0 Then Exit For
                            Threading.Thread.Sleep(100)
                        Next
                        Assert.NotEqual(0, p)
                        For tries As Integer = 1 To 20
                            Process.GetProcessById(p).Kill()
                            Threading.Thread.Sleep(500)
                            p = Zuz()
                            If p = 0 Then Exit For
                        Next
                        Assert.Equal(0, p)
                    Next
                End Sub)
        Finally
            Directory.Delete(beiseite, True)
        End Try
    End Sub

    ''' <summary>Id of a running process of this test run whose command line names beiseite's exe, or 0.</summary>
    Private Shared Function Zuz() As Integer
        For Each d In Directory.GetDirectories("/proc").Where(Function(x) Path.GetFileName(x).All(AddressOf Char.IsDigit))
            Try
                If File.ReadAllText(Path.Combine(d, "cmdline")).Replace("\", "/").Contains(AppDomain.CurrentDomain.BaseDirectory.Replace("\", "/").TrimEnd("/"c) & "/Zuzahlungsrechner/Zuzahlungsrechner.exe") Then Return CInt(Path.GetFileName(d))
            Catch ex As IOException
            End Try
        Next
        Return 0
    End Function

    ''' <summary>Appointments: two entered from the toolbar (today and tomorrow), tomorrow's deleted
    ''' from the menu; after "Programm beenden" and a new start today's is announced.</summary>
    <Fact>
    Public Sub Appointments()
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                Answer("frmTermine", Sub(d)
                                         Dim t As frmTermine = CType(d, frmTermine)
                                         t.txtText.Text = "Zahnarzt"
                                         t.btnNeu.PerformClick()
                                         t.dtpDatum.Value = Date.Today.AddDays(1)
                                         t.txtText.Text = "Augenarzt"
                                         t.btnNeu.PerformClick()
                                         t.btnSchliessen.PerformClick()
                                     End Sub)
                m.tlbTermine.PerformClick()
                Dim zeilen As Integer
                Answer("frmTermine", Sub(d)
                                         Dim t As frmTermine = CType(d, frmTermine)
                                         t.grdTermine.Row = 2
                                         Answer("Soll der Termin vom " & Date.Today.AddDays(1).ToString("dd.MM.yyyy") & " (Augenarzt) gelöscht werden?", DialogResult.Yes)
                                         t.btnLoeschen.PerformClick()
                                         zeilen = t.grdTermine.Rows.Count
                                         t.btnSchliessen.PerformClick()
                                     End Sub)
                m.mnuTermine.PerformClick()
                Assert.Equal(2, zeilen)
                m.mnuEnde.PerformClick()
                Application.DoEvents()
                Answer("Sie haben heute um 09:00 einen Termin  (Zahnarzt)", DialogResult.No)
                Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
                f.Show()
                f.btnStart.PerformClick()
                ' Xvfb has no window manager to activate the window: raise what it would.
                m = MyProject.Forms.frmMediDatErf
                m.GetType().GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(m, {EventArgs.Empty})
                Assert.Contains(Messages, Function(t) t.Contains("einen Termin  (Zahnarzt)"))
            End Sub)
        Assert.Single(File.ReadAllLines(Path.Combine(Home, "VR-MediDatEr", "Termine", "Anna-Termine.dat")))
    End Sub

    ''' <summary>Answers the next file dialog ("Open") with file, and frmDialogDokname with name
    ''' (today's date); the question to open the copy, if open is given, gets open.</summary>
    Private Shared Sub AnswerHolen(file As String, name As String, Optional open As DialogResult = DialogResult.None)
        Answer("Open", Sub(f)
                           f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                           f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                       End Sub)
        Answer("frmDialogDokname", Sub(d)
                                       Dim n As frmDialogDokname = CType(d, frmDialogDokname)
                                       n.txtDokName.Text = name
                                       n.OK_Button.PerformClick()
                                   End Sub)
        If open <> DialogResult.None Then Answer("Soll das Dokument jetzt geöffnet werden?", open)
    End Sub

    ''' <summary>Documents: "Dokument holen" from the toolbar and the menu copies a file in as
    ''' name_date (a second file under a stored name and date is refused there and in
    ''' frmAlleDokumente); frmAlleDokumente lists them, adds one (and shows it through the system viewer,
    ''' here a stand-in script), keeps its comment, renames, deletes and prints the list; opened
    ''' again from the toolbar the comment shows.</summary>
    <Fact>
    Public Sub Documents()
        Dim quelle As String = Path.Combine(Home, "Befund.pdf")
        File.WriteAllText(quelle, "%PDF-1.4")
        Dim zweite As String = Path.Combine(Home, "Zweiter.pdf")
        File.WriteAllText(zweite, "%PDF-1.5")
        Dim viewer As String = Path.Combine(Home, "bin", "xdg-open")
        Directory.CreateDirectory(Path.GetDirectoryName(viewer))
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Home & "/gezeigt.txt""" & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Dim pfad As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(viewer) & ":" & pfad)
        Dim heute As String = "_" & Date.Today.ToString("ddMMyyyy")
        Dim docs As String = Path.Combine(Home, "VR-MediDatEr", "Berichte-Anna")
        Dim liste As New List(Of String), pages As New List(Of Integer)
        Dim kommentar As String = ""
        Try
            Run(Sub()
                    Dim m As frmMediDatErf = OpenMain()
                    AnswerHolen(quelle, "Labor", DialogResult.No)
                    m.tlbHoleDok.PerformClick()
                    AnswerHolen(quelle, "Roentgen", DialogResult.No)
                    m.mnuLoadDok.PerformClick()
                    ' A second file under a stored name and date is refused; the stored one stays.
                    AnswerHolen(zweite, "Labor")
                    Answer("Fehler beim kopieren von Datei", DialogResult.OK)
                    m.mnuLoadDok.PerformClick()
                    Answer("frmAlleDokumente", Sub(d)
                                                   Dim a As frmAlleDokumente = CType(d, frmAlleDokumente)
                                                   liste.AddRange(a.lstDocs.Items.Cast(Of String))
                                                   AnswerHolen(quelle, "Arzt", DialogResult.Yes)
                                                   a.btnNewDok.PerformClick()
                                                   AnswerHolen(zweite, "Arzt")
                                                   Answer("Fehler beim kopieren von Datei", DialogResult.OK)
                                                   a.btnNewDok.PerformClick()
                                                   a.Button1.PerformClick()
                                                   Type(a.rtfAnm, "gut")
                                                   a.lstDocs.SelectedItem = "Labor" & heute & ".pdf" : Click(a.lstDocs, 3, a.lstDocs.GetItemRectangle(a.lstDocs.SelectedIndex).Y + 3)
                                                   Answer("frmDialogDokname", Sub(n)
                                                                                  CType(n, frmDialogDokname).txtDokName.Text = "Blutbild"
                                                                                  CType(n, frmDialogDokname).OK_Button.PerformClick()
                                                                              End Sub)
                                                   a.btnUmbenennen.PerformClick()
                                                   a.lstDocs.SelectedItem = "Roentgen" & heute & ".pdf" : Click(a.lstDocs, 3, a.lstDocs.GetItemRectangle(a.lstDocs.SelectedIndex).Y + 3)
                                                   Answer("wirklich gelöscht werden?", DialogResult.Yes)
                                                   a.btnDelete.PerformClick()
                                                   AnswerPreview(pages) : Answer("Print", DialogResult.OK)
                                                   a.btnPrint.PerformClick()
                                                   a.btnClose.PerformClick()
                                               End Sub)
                    m.mnuDokOpen.PerformClick()
                    Answer("frmAlleDokumente", Sub(d)
                                                   Dim a As frmAlleDokumente = CType(d, frmAlleDokumente)
                                                   a.lstDocs.SelectedItem = "Arzt" & heute & ".pdf" : Click(a.lstDocs, 3, a.lstDocs.GetItemRectangle(a.lstDocs.SelectedIndex).Y + 3)
                                                   kommentar = a.rtfAnm.Text
                                                   a.btnClose.PerformClick()
                                               End Sub)
                    m.tlbDokumente.PerformClick()
                End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", pfad)
        End Try
        Assert.Equal({"Labor" & heute & ".pdf", "Roentgen" & heute & ".pdf"}, liste.OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.Equal({1}, pages)
        Assert.Equal({"Arzt" & heute & ".dat", "Arzt" & heute & ".pdf", "Blutbild" & heute & ".pdf"}, Directory.GetFiles(docs).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.Equal("gut", kommentar.Trim())
        Assert.All({"Arzt", "Blutbild"}, Sub(n) Assert.Equal("%PDF-1.4", File.ReadAllText(Path.Combine(docs, n & heute & ".pdf"))))
        Assert.Equal(Path.Combine(docs, "Arzt" & heute & ".pdf"), File.ReadAllText(Path.Combine(Home, "gezeigt.txt")).Trim())
    End Sub

    ''' <summary>Weight log (frmGewicht from the menu): weights copied from two blood-pressure rows
    ''' (a third without weight is left out),
    ''' two entered, one edited; filters by month, year and remark; print preview; diagram of all
    ''' four rows and of three selected; one row deleted. The file holds the result.</summary>
    <Fact>
    Public Sub WeightLog()
        Dim y As Integer = Date.Today.Year
        Dim gesehen As New List(Of String), pages As New List(Of Integer)
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                For Each bd In {New With {.Tag = New Date(y, 1, 10), .Kg = "80"}, New With {.Tag = New Date(y, 1, 12), .Kg = "82"}, New With {.Tag = New Date(y, 1, 14), .Kg = "84"}}
                    m.DatumMessung.Value = bd.Tag
                    For Each feld In {m.txtObWert, m.txtUntWert, m.txtPuls, m.txtGewicht}
                        feld.Text = ""
                        Type(feld, If(feld Is m.txtGewicht, bd.Kg, "90")) : Leave(feld)
                    Next
                    m.btnBlutdrWerte.PerformClick()
                Next
                ' The weight of 14 January is emptied in the table: the import leaves that row out.
                Answer("können jetzt editiert werden", DialogResult.OK)
                Click(m.chkEditTab)
                m.tabBlutdruck.Select(Enumerable.Range(2, 3).First(Function(r) CDate(m.tabBlutdruck(r, 2)).Day = 14), 6)
                m.tabBlutdruck.Editor.Text = "" : Leave(m.tabBlutdruck.Editor)
                Click(m.chkEditTab)
                Answer("frmGewicht", Sub(d)
                                         Dim g As frmGewicht = CType(d, frmGewicht)
                                         Dim t = g.tabGewicht
                                         Answer("Sollen die importierten Daten gespeichert werden?", DialogResult.Yes)
                                         g.Button1.PerformClick()
                                         For Each neu In {New With {.Tag = New Date(y - 1, 3, 5), .Kg = "78,5", .Anm = "Kur"}, New With {.Tag = New Date(y, 1, 20), .Kg = "81", .Anm = ""}}
                                             g.DatumMessung.Value = neu.Tag
                                             g.txtGewicht.Clear() : Type(g.txtGewicht, neu.Kg) : Leave(g.txtGewicht)
                                             g.txtAnmerkung.Clear() : Type(g.txtAnmerkung, neu.Anm)
                                             g.btnNewdaten.PerformClick()
                                         Next
                                         Answer("können editiert werden", DialogResult.OK)
                                         g.btnEdit.PerformClick()
                                         t.Select(3, 2)
                                         Type(t.Editor, "83") : Leave(t.Editor)
                                         g.cboMonat.SelectedIndex = 1
                                         gesehen.Add(Sichtbar(t))
                                         g.btnReset.PerformClick()
                                         g.cboFilterJahr.SelectedItem = CStr(y - 1)
                                         gesehen.Add(Sichtbar(t))
                                         g.btnReset.PerformClick()
                                         g.cboFilterAnm.SelectedItem = "Kur"
                                         gesehen.Add(Sichtbar(t))
                                         g.btnReset.PerformClick()
                                         AnswerPreview(pages) : Answer("Page Setup", DialogResult.OK) : Answer("Print", DialogResult.OK)
                                         g.btnPrint.PerformClick()
                                         For Each knopf In {g.Button2, g.Button3}
                                             Answer("frmDiagrAlle", Sub(c)
                                                                        gesehen.Add(String.Join(" ", CType(c, frmDiagrAlle).Diagr.ChartArea.AxisX.ValueLabels.Select(Function(v) v.Value)))
                                                                        c.Close()
                                                                    End Sub)
                                             For r = 1 To 4 : t.Rows(r).Selected = r > 1 : Next
                                             knopf.PerformClick()
                                         Next
                                         Answer("Auswahl Zeile durch Mausklick", DialogResult.OK)
                                         g.btnAuswZeile.PerformClick()
                                         For r = 1 To 4 : t.Rows(r).Selected = r = 4 : Next
                                         t.Row = 4
                                         Answer("wirklich gelöscht werden?", DialogResult.Yes)
                                         g.btnDelTermin.Checked = True
                                         g.btnClose.PerformClick()
                                     End Sub)
                m.mnuGewicht.PerformClick()
            End Sub)
        Dim jan As String = "10.01." & y & " 12.01." & y & " 20.01." & y
        Assert.Equal({jan, "05.03." & (y - 1), "05.03." & (y - 1), "05.03." & (y - 1) & " " & jan, jan}, gesehen)
        Assert.Equal({1}, pages)
        Assert.Equal({"05.03." & (y - 1) & vbTab & "78,5" & vbTab & "Kur", "10.01." & y & vbTab & "80" & vbTab, "12.01." & y & vbTab & "83" & vbTab},
                     File.ReadAllLines(Path.Combine(Home, "VR-MediDatEr", "Gewicht", "Anna-Gewicht.dat"), Text.Encoding.Unicode))
    End Sub

    ''' <summary>The dates (column 1) of the visible rows of a weight table.</summary>
    Private Shared Function Sichtbar(t As C1.Win.C1FlexGrid.C1FlexGrid) As String
        Return String.Join(" ", Enumerable.Range(1, t.Rows.Count - 1).Where(Function(r) t.Rows(r).Visible).Select(Function(r) CDate(t(r, 1)).ToString("dd.MM.yyyy")))
    End Function

    ''' <summary>BMI from the menu and the toolbar: height, age and sex come from Anna's profile (170 cm,
    ''' born 31.12.1980, female); the typed weight gives the BMI and its class; the table opens. A man of
    ''' 20 with BMI 29 has slight overweight; a height mistyped as 5 cm gives the message, not a crash.</summary>
    <Fact>
    Public Sub Bmi()
        Dim gesehen As New List(Of String)
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                For Each start In {New With {.Item = CType(m.mnuBmi, ToolStripItem), .Kg = "70"}, New With {.Item = CType(m.tlbBmi, ToolStripItem), .Kg = "95"}}
                    Dim kg As String = start.Kg
                    Answer("frmBMI", Sub(d)
                                         Dim b As frmBMI = CType(d, frmBMI)
                                         gesehen.Add(b.txtGroesse.Text & " " & b.txtAlter.Text & " " & b.cboGeschl.Text)
                                         b.txtGewicht.Clear() : Type(b.txtGewicht, kg) : Leave(b.txtGewicht)
                                         b.btnBmi.PerformClick()
                                         gesehen.Add(b.lblErgebnis.Text & " | " & b.lblHinweis.Text)
                                         Answer("frmTabBmi", Sub(t)
                                                                 gesehen.Add(CStr(CType(t, frmTabBmi).tabBmiW(5, 2)))
                                                                 CType(t, frmTabBmi).btnClose.PerformClick()
                                                             End Sub)
                                         b.Button1.PerformClick()
                                         b.btnClose.PerformClick()
                                     End Sub)
                    start.Item.PerformClick()
                    MyProject.Forms.frmTabBmi = Nothing ' no timer tick between two dialogs: Ui would take it as seen
                Next
                Answer("frmBMI", Sub(d)
                                     Dim b As frmBMI = CType(d, frmBMI)
                                     b.cboGeschl.SelectedIndex = 0 : Raise(b.cboGeschl, "OnDropDownClosed", EventArgs.Empty)
                                     b.txtAlter.Clear() : Type(b.txtAlter, "20") : Leave(b.txtAlter)
                                     b.txtGewicht.Clear() : Type(b.txtGewicht, "94") : Leave(b.txtGewicht)
                                     For Each cm In {"180", "5"}
                                         b.txtGroesse.SelectAll() : Type(b.txtGroesse, cm) : Leave(b.txtGroesse)
                                         b.btnBmi.PerformClick()
                                         gesehen.Add(b.lblErgebnis.Text & " | " & b.lblHinweis.Text)
                                     Next
                                     b.cboGeschl.SelectedIndex = 1 : Raise(b.cboGeschl, "OnDropDownClosed", EventArgs.Empty)
                                     b.btnClose.PerformClick()
                                 End Sub)
                m.mnuBmi.PerformClick()
            End Sub)
        Dim profil As String = "170 " & (Date.Today.Year - 1980 - If(Date.Today < New Date(Date.Today.Year, 12, 31), 1, 0)) & " weiblich"
        Assert.Equal({profil, "Ihr BMI beträgt: 24 | Ihr BMI befindet sich im normalen Bereich!", "22 - 27",
                      profil, "Ihr BMI beträgt: 33 | Sie haben Übergewicht!", "22 - 27",
                      "Ihr BMI beträgt: 29 | Sie haben leichtes Übergewicht!", "Ihr BMI beträgt: 29 | Ihr BMI konnte nicht berechnet werden!"}, gesehen)
    End Sub

    ''' <summary>Copy to a USB stick from the user window, on a folder standing for the stick's root
    ''' (the list entry "..\" seen from a folder inside it): the program, every library and the
    ''' config of its folder, and the data tree arrive. The main menu opens the same window.</summary>
    <Fact>
    Public Sub CopyToUsbStick()
        Dim stick As String = Path.Combine(Home, "Stick")
        If Directory.Exists(stick) Then Directory.Delete(stick, True)
        Directory.CreateDirectory(Path.Combine(stick, "x"))
        Try
            Run(Sub()
                    Dim f As frmAnlegen = UserTests.Start()
                    Environment.CurrentDirectory = Path.Combine(stick, "x")
                    UserTests.CreateUser(f, "Anna")
                    Answer("frmAuswahlUSB", Sub(d)
                                                Dim u As frmAuswahlUSB = CType(d, frmAuswahlUSB)
                                                u.ListBox1.Items.Add("..\ [STICK]")
                                                u.ListBox1.SelectedIndex = u.ListBox1.Items.Count - 1
                                                u.Command1.Enabled = True
                                                Answer("wurde auf den USB-Stick kopiert", DialogResult.OK)
                                                u.Command1.PerformClick()
                                                u.Command3.PerformClick()
                                            End Sub)
                    f.btnCopyToUsb.PerformClick()
                    f.btnStart.PerformClick()
                    Answer("frmAuswahlUSB", Sub(d) CType(d, frmAuswahlUSB).Command3.PerformClick())
                    MyProject.Forms.frmMediDatErf.mnuCopyToUsb.PerformClick()
                    Assert.Equal(1, Messages.Where(Function(t) t.Contains("wurde auf den USB-Stick kopiert")).Count())
                End Sub)
        Finally
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        End Try
        Dim vr As String = Path.Combine(stick, "VR-MediDatEr")
        Dim noetig = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll").Select(AddressOf Path.GetFileName)
        For Each datei In {"MediDatEr.exe", "MediDatEr.exe.config", "Info-Niere.pdf", Path.Combine("Benutzer", "Anna.vrm")}.Concat(noetig)
            Assert.True(File.Exists(Path.Combine(vr, datei)), datei)
        Next
    End Sub

    ''' <summary>Mono's finalizer: the BMI window (made anew each time) is opened from the menu, an
    ''' emptied weight is left (its message answered) and the window closed, four times; Ui lets go
    ''' of the windows and a forced collection finalizes them: the process goes on.</summary>
    <Fact>
    Public Sub DialogsFinalized()
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                For i = 1 To 4
                    Answer("frmBMI", Sub(d)
                                         Dim b As frmBMI = CType(d, frmBMI)
                                         b.txtGewicht.Clear() : Leave(b.txtGewicht)
                                         b.btnClose.PerformClick()
                                     End Sub)
                    Answer("Bitte nur Zahlen eingeben.", DialogResult.OK)
                    m.mnuBmi.PerformClick()
                Next
                Forget()
                GC.Collect() : GC.WaitForPendingFinalizers()
            End Sub)
    End Sub
End Class
