Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports Zuzahlungsrechner.My

''' <summary>Steps every job test takes: start the program, create Meier, open frmZuz, click.</summary>
Public Module Jobs
    ''' <summary>The data folder, emptied; Benutzer\ under it holds the person databases.</summary>
    Public Function Fresh() As String
        ' Returns the folder's full path; callers build the person paths on it, e.g.
        ' Path.Combine(Fresh(), "Benutzer", "Meier", ...).
        Return FreshFolder("VR-Zuzahlungsrechner")
    End Function

    ''' <summary>Answers frmAnlegen as a new user does: Meier, AOK, income 30.000; more adds fields.</summary>
    Public Sub AnswerMeier(Optional more As Action(Of Form) = Nothing)
        ' The frmAnlegen reply types name, insurer and income, and only then runs more. A caller's
        ' more can therefore add fields or overwrite one of these, as the second person "Huber" in
        ' PersonDatabases replaces the typed name.
        Answer("frmAnlegen", Sub(f)
                                 Type(Find(Of TextBox)(f, "txtName"), "Meier")
                                 Type(Find(Of TextBox)(f, "txtKk"), "AOK")
                                 Income(Find(Of TextBox)(f, "txtEink1"), "30000")
                                 ' more runs before btnWeiter, so whatever it sets is part of what
                                 ' gets saved.
                                 If more IsNot Nothing Then more(f)
                                 Find(Of Button)(f, "btnWeiter").PerformClick()
                             End Sub)
        ' After frmAnlegen come the save question (answered Yes) and then a hint message (answered
        ' OK). Both replies are queued here in that order, before anything shows them.
        Answer("Soll der neue Benutzer gespeichert werden?", DialogResult.Yes)
        Answer("Klicken Sie jetzt auf die Schaltfläche", DialogResult.OK)
    End Sub

    ''' <summary>Starts the program (frmStart; on a first start frmAnlegen, answered beforehand).</summary>
    Public Function Start() As frmStart
        ' Uses the My.Forms default instance, so every later access to MyProject.Forms.frmStart
        ' reaches this same window until OpenZuz sets it back to Nothing.
        Dim s As frmStart = MyProject.Forms.frmStart
        s.Show()
        Return s
    End Function

    ''' <summary>Starts the program, presses "Starte Zuzahlungsrechner" and runs act in frmZuz,
    ''' then closes it with the window's X; the next start makes a new frmZuz, as a restart does.</summary>
    Public Sub OpenZuz(act As Action(Of frmZuz))
        ' The reply to frmZuz runs the test body and then closes the window itself. It is queued
        ' before btnStart is clicked so that it is ready when frmZuz appears.
        Answer("frmZuz", Sub(f)
                             act(CType(f, frmZuz))
                             f.Close()
                         End Sub)
        ' Start shows frmStart, and its Start button opens frmZuz. The queued reply then runs act
        ' and closes it.
        Start().btnStart.PerformClick()
        With MyProject.Forms
            ' Setting a My.Forms default instance to Nothing disposes it, and the next access
            ' builds a new one. The next OpenZuz therefore reads the saved files again, as a fresh
            ' program start would. Without this, a second OpenZuz would reuse the closed forms.
            .frmZuz = Nothing : .frmStart = Nothing : .frmFreibetraege = Nothing
            .frmHilfeZuz = Nothing : .frmHilfePersonen = Nothing : .frmInfo = Nothing
        End With
    End Sub

    ''' <summary>An empty folder name under $HOME for a test's own files.</summary>
    Public Function Scratch(name As String) As String
        ' The folder sits under the HOME environment variable, not the documents folder, so it
        ' stays apart from the program's data folder that Fresh empties.
        Dim dir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), name)
        ' Deleting recursively and recreating the folder leaves it empty even when an earlier test
        ' left files in it. CopyToUsbStick and BackupAndDesktopLink rely on that.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Selects all of an amount field, types the amount and leaves the field.</summary>
    Public Sub Income(t As TextBox, amount As String)
        ' Clearing first makes Type replace the old value instead of appending to it, e.g. a
        ' preset amount followed by "30000".
        t.Text = ""
        Type(t, amount)
        ' Leaving the field runs its leave handling with the complete amount in the box, as a user
        ' tabbing out would.
        Leave(t)
    End Sub

    ''' <summary>Clicks the middle of the cell (row, col) of a grid that is not scrolled.</summary>
    Public Sub ClickCell(g As C1FlexGrid, row As Integer, col As Integer)
        ' x starts at half the target column's width, and the loop adds the widths of all visible
        ' columns to its left; y is built the same way from rows. Example: visible columns 20 and
        ' 80 wide before a target column 100 wide give x = 50 + 20 + 80 = 150. Hidden columns add
        ' nothing because they take no space on screen.
        Dim x As Integer = g.Cols(col).WidthDisplay \ 2, y As Integer = g.Rows(row).HeightDisplay \ 2
        For i = 0 To col - 1
            If g.Cols(i).Visible Then x += g.Cols(i).WidthDisplay
        Next
        For i = 0 To row - 1
            If g.Rows(i).Visible Then y += g.Rows(i).HeightDisplay
        Next
        ' The click lands in the cell's centre, so the grid itself selects the cell and can open
        ' its editor, as a mouse click would.
        Click(g, x, y)
    End Sub

    ''' <summary>Answers the folder dialog (Mono's "Browse For Folder") with the given folder.</summary>
    Public Sub AnswerFolder(folder As String)
        ' The reply sets SelectedPath on the FolderBrowserDialog behind the window and closes it
        ' with OK.
        AnswerCommon(Of FolderBrowserDialog)("Browse For Folder", Sub(d) d.SelectedPath = folder)
    End Sub

    ''' <summary>The common dialog (colour, font, folder, file) behind Mono's "DialogForm" f.</summary>
    Public Function OwnerOf(Of T As CommonDialog)(f As Form) As T
        ' Reads the private instance field "owner" by reflection. In Mono's dialog window it holds
        ' the CommonDialog object, so a test can set its result properties directly.
        Return CType(f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), T)
    End Function

    ''' <summary>Answers the common dialog titled title with the user's pick and OK.</summary>
    Public Sub AnswerCommon(Of T As CommonDialog)(title As String, pick As Action(Of T))
        Answer(title, Sub(f)
                          pick(OwnerOf(Of T)(f))
                          ' Setting DialogResult on the shown form closes it with OK, so the
                          ' caller sees the picked value.
                          f.DialogResult = DialogResult.OK
                      End Sub)
    End Sub

    ''' <summary>Answers Mono's "Open" file dialog: types the path into its file name box and
    ''' clicks its Open button.</summary>
    Public Sub AnswerOpenFile(file As String)
        Answer("Open", Sub(f)
                           ' flags reaches FileDialog's private instance fields of Mono's
                           ' implementation. The path goes into its file-name combo box, and its
                           ' open button is clicked, as typing and pressing Open would do.
                           Dim d = OwnerOf(Of FileDialog)(f), flags = BindingFlags.Instance Or BindingFlags.NonPublic
                           CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(d), ComboBox).Text = file
                           CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(d), Button).PerformClick()
                       End Sub)
    End Sub

    ''' <summary>Puts an "xdg-open" on PATH that stands for the desktop's viewer: it writes the
    ''' opened path into the returned file.</summary>
    Public Function FakeViewer() As String
        Dim dir As String = Scratch("viewer")
        Dim log As String = Path.Combine(dir, "opened.txt")
        ' The script appends its first argument, the opened path, as one line to the log. Every
        ' open through xdg-open therefore leaves one line, which the tests count.
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & log & "'" & vbLf)
        ' Without the execute bit the shell could not run the script from PATH. WaitForExit makes
        ' sure the bit is set before any test opens a file.
        Process.Start("chmod", "+x " & Path.Combine(dir, "xdg-open")).WaitForExit()
        ' The folder is put in front of PATH so this xdg-open is found before any system one. The
        ' check keeps repeated calls from adding it again.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(dir) Then Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function
End Module

Public Class JobTests
    ''' <summary>An emptied name is refused; Meier (ALG II through frmDialog, bank data) is
    ''' created with his files, also over an old folder of his name; a second person is deleted; Meier is renamed to Schulz.</summary>
    <Fact>
    Public Sub PersonDatabases()
        ' Fresh empties the data folder, so the Benutzer folder must hold no entries until a
        ' person is saved.
        Dim konten As String = Path.Combine(Fresh(), "Benutzer")
        Run(Sub()
                Answer("frmAnlegen", Sub(f)
                                         Dim n = Find(Of TextBox)(f, "txtName")
                                         ' Typing "M" and then clearing the box leaves the name
                                         ' empty after a change. The save that follows must be
                                         ' refused with "Geben Sie einen Namen ein!".
                                         Type(n, "M") : n.Text = ""
                                         Find(Of Button)(f, "btnWeiter").PerformClick()
                                     End Sub)
                Answer("Soll der neue Benutzer gespeichert werden?", DialogResult.Yes)
                Answer("Geben Sie einen Namen ein!", DialogResult.OK)
                ' On this first start the queued frmAnlegen replies are used up by the refused
                ' empty name. The assertion below proves nothing was written.
                Dim s = Start()
                Assert.Empty(Directory.GetFileSystemEntries(konten))
                ' A folder Meier left behind with an old bank file.
                Directory.CreateDirectory(Path.Combine(konten, "Meier"))
                File.WriteAllText(Path.Combine(konten, "Meier", "Bank.dat"), "alt")

                ' Ticking chkSozial (ALG II) opens frmDialog. Its rate 450 is computed with
                ' Button1 and accepted with btnOk, so this reply is queued before AnswerMeier's.
                Answer("frmDialog", Sub(f)
                                        Dim rate = Find(Of TextBox)(f, "TextBox1")
                                        rate.Text = "" : Type(rate, "450")
                                        Find(Of Button)(f, "Button1").PerformClick()
                                        Find(Of Button)(f, "btnOk").PerformClick()
                                    End Sub)
                AnswerMeier(Sub(f)
                                Click(Find(Of CheckBox)(f, "chkSozial"))
                                Type(Find(Of TextBox)(f, "txtBank"), "Sparkasse")
                                Type(Find(Of TextBox)(f, "txtIban"), "DE02120300000000202051")
                            End Sub)
                s.btnAnlegen.PerformClick()
                Dim meier As String = Path.Combine(konten, "Meier")
                Assert.True(File.Exists(meier & ".vrz"))
                ' DatenBenutzer.vrz is read as a written record file: the name in quotes followed
                ' by a comma, and #TRUE# for the ticked ALG II box.
                Assert.Contains("""Meier"",", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")))
                Assert.Contains(",#TRUE#,", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")))
                ' The record ends with the yearly ALG II income: 12 × the monthly rate 450 = 5400.
                Assert.EndsWith(",5400", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")).TrimEnd())
                ' The content must be the new bank name, not "alt" from the left-behind file.
                Assert.Contains("Sparkasse", File.ReadAllText(Path.Combine(meier, "Bank.dat")))
                Assert.StartsWith("Mitglied" & vbTab & "Meier", File.ReadAllText(Path.Combine(meier, "Personen.dat")))

                ' The second person reuses AnswerMeier and only swaps the name, so "Huber" gets
                ' the same insurer and income as Meier.
                AnswerMeier(Sub(f) Find(Of TextBox)(f, "txtName").Text = "Huber")
                s.btnAnlegen.PerformClick()
                Assert.True(File.Exists(Path.Combine(konten, "Huber.vrz")))
                s.lstKto.SelectedItem = "Huber.vrz"
                ' Both replies, frmUmbenennen confirmed with OK and then the delete question
                ' answered Yes, are queued before btnDelete is clicked.
                Answer("frmUmbenennen", Sub(f) Find(Of Button)(f, "OK_Button").PerformClick())
                Answer("Soll der Benutzer [Huber] wirklich gelöscht werden?", DialogResult.Yes)
                s.btnDelete.PerformClick()
                Assert.False(File.Exists(Path.Combine(konten, "Huber.vrz")))
                ' Deleting a person removes both the .vrz entry and the person's folder.
                Assert.False(Directory.Exists(Path.Combine(konten, "Huber")))

                s.lstKto.SelectedItem = "Meier.vrz"
                ' Renaming types the new name into frmUmbenennen. Afterwards only Schulz.vrz is
                ' listed, Schulz's folder holds the data and Meier's folder is gone.
                Answer("frmUmbenennen", Sub(f)
                                            Type(Find(Of TextBox)(f, "txtNewBen"), "Schulz")
                                            Find(Of Button)(f, "OK_Button").PerformClick()
                                        End Sub)
                s.btnUmb.PerformClick()
                Assert.Equal({"Schulz.vrz"}, s.lstKto.Items.Cast(Of String)())
                Assert.True(File.Exists(Path.Combine(konten, "Schulz", "DatenBenutzer.vrz")))
                Assert.False(Directory.Exists(meier))
            End Sub)
    End Sub

    ''' <summary>The backup folder picked in the folder dialog gets the persons' files;
    ''' the desktop link names the program.</summary>
    <Fact>
    Public Sub BackupAndDesktopLink()
        Fresh()
        Dim target As String = Scratch("backup")
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' File.Delete does not fail on a missing file but does on a missing folder. Creating the
        ' desktop folder first lets the old link be removed on any machine.
        Directory.CreateDirectory(desktop)
        File.Delete(Path.Combine(desktop, "Zuzahlungsrechner.lnk"))
        Run(Sub()
                AnswerMeier()
                Dim s = Start()
                ' The folder reply and the success message are queued before mnuSicherung, whose
                ' click shows both.
                AnswerFolder(target)
                Answer("Die Benutzerdaten wurden gesichert", DialogResult.OK)
                s.mnuSicherung.PerformClick()
                Assert.True(File.Exists(Path.Combine(target, "Benutzer", "Meier.vrz")))
                Assert.True(File.Exists(Path.Combine(target, "Benutzer", "Meier", "DatenBenutzer.vrz")))

                s.mnuVerknuepfung.PerformClick()
                Assert.Contains("Zuzahlungsrechner.exe", File.ReadAllText(Path.Combine(desktop, "Zuzahlungsrechner.lnk")))

                ' The same two entries in frmZuz's menu.
                Scratch("backup")
                File.Delete(Path.Combine(desktop, "Zuzahlungsrechner.lnk"))
                OpenZuz(Sub(z)
                            AnswerFolder(target)
                            Answer("Die Benutzerdaten wurden gesichert", DialogResult.OK)
                            z.mnuSicherung.PerformClick()
                            z.mnuVerknuepf.PerformClick()
                        End Sub)
                ' The year's co-payment table exists only after frmZuz has been opened. Finding it
                ' in the backup shows it comes from frmZuz's mnuSicherung.
                Assert.True(File.Exists(Path.Combine(target, "Benutzer", "Meier", Date.Today.Year & "-Zuzahlungen.zuz")))
                Assert.Contains("Zuzahlungsrechner.exe", File.ReadAllText(Path.Combine(desktop, "Zuzahlungsrechner.lnk")))
            End Sub)
    End Sub

    ''' <summary>No stick here, so the form says so; its copy routine, run on a folder that
    ''' stands for the stick's root, copies the program, every library and the config of its
    ''' folder, and the data.</summary>
    <Fact>
    Public Sub CopyToUsbStick()
        Fresh()
        Dim root As String = Scratch("usb")
        Dim cwd As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = root
        Try
            Run(Sub()
                    AnswerMeier()
                    Dim s = Start()
                    Answer("frmAuswahlUSB", Sub(f)
                                                ' With no stick present the list is empty and
                                                ' Command1 is disabled. The test fills in an entry
                                                ' and enables the button itself.
                                                Dim list = Find(Of ListBox)(f, "ListBox1"), copy = Find(Of Button)(f, "Command1")
                                                Assert.Empty(list.Items)
                                                Assert.False(copy.Enabled)
                                                Assert.Contains("kein USB-Stick", Find(Of Label)(f, "lblMeldung").Text)
                                                ' The folder "st" (relative, 3 characters like "E:\") stands for the stick.
                                                list.Items.Add("st\ [STICK]") : list.SelectedIndex = 0 : copy.Enabled = True
                                                copy.PerformClick()
                                                f.Close()
                                            End Sub)
                    ' Copying shows a question about the program's root folder and a success
                    ' message; both are answered OK.
                    Answer("Stammordner des Programms", DialogResult.OK)
                    Answer("wurde auf den USB-Stick kopiert", DialogResult.OK)
                    s.mnuUSB.PerformClick()
                    ' A second frmAuswahlUSB comes from frmZuz's mnuCopyToUsb and is only closed,
                    ' so it copies nothing.
                    Answer("frmAuswahlUSB", Sub(f) f.Close())
                    OpenZuz(Sub(z) z.mnuCopyToUsb.PerformClick())
                End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Dim stick As String = Path.Combine(root, "st", "VR-Zuzahlungsrechner")
        ' Every .dll in the program's folder must show up on the stick, together with the
        ' executable, its config, the help start page and Meier's .vrz.
        Dim needed = Directory.GetFiles(MyProject.Application.Info.DirectoryPath, "*.dll").Select(AddressOf Path.GetFileName)
        For Each name In {"Zuzahlungsrechner.exe", "Zuzahlungsrechner.exe.config", Path.Combine("Hilfe", "index.htm"), Path.Combine("Benutzer", "Meier.vrz")}.Concat(needed)
            Assert.True(File.Exists(Path.Combine(stick, name)), name)
        Next
    End Sub

    ''' <summary>Enters one co-payment on tab 0 as a user does, ending with "Eingaben übernehmen".</summary>
    Friend Shared Sub Pay(z As frmZuz, day As Date, kind As String, euro As String, rezept As Boolean, remark As String)
        z.TabControl1.SelectedIndex = 0
        ' Focus goes to the member box before the date and the other fields are set.
        z.cboNameMitgl.Focus()
        z.DatumMessung.Value = day
        ' SelectedItem picks Meier and the kind from the combo boxes' lists, so kind must be one
        ' of the listed entries.
        z.cboNameMitgl.SelectedItem = "Meier"
        z.cboZuzahlung.SelectedItem = kind
        Income(z.txtEuro, euro)
        ' The checkbox is clicked only if its state differs, so it ends equal to rezept whatever
        ' state the previous entry left.
        If z.chkRezept.Checked <> rezept Then Click(z.chkRezept)
        Type(z.txtAnmerkung, remark)
        z.btnEingaben.PerformClick()
    End Sub

    ''' <summary>Two co-payments are entered, one with a period as decimal mark (sorted by date
    ''' into the year's file, total updated), one is edited and one deleted; the month, remark and kind filters and Reset (a
    ''' filter chosen again after Reset shows its rows again).</summary>
    <Fact>
    Public Sub CoPayments()
        Dim year As Integer = Date.Today.Year
        Dim table As String = Path.Combine(Fresh(), "Benutzer", "Meier", year & "-Zuzahlungen.zuz")
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            ' "12.50" is typed with a period as the decimal mark. The file stores
                            ' it as "12,5", the same amount.
                            Pay(z, New Date(year, 3, 15), "Arzneimittel", "12.50", True, "Apotheke")
                            Pay(z, New Date(year, 2, 2), "Physiotherapie", "30", False, "Praxis")
                            Assert.Equal("42,50", z.txtSumme.Text)
                            Dim lines = File.ReadAllLines(table)
                            Assert.Equal(2, lines.Length)
                            ' Skip(1) drops each line's first field. The February entry comes
                            ' first although it was entered second, because the file is sorted by
                            ' date. The sum is 12,50 + 30 = 42,50.
                            Assert.Equal({"02.02." & year, "Meier", "Physiotherapie", "False", "30", "Praxis"}, lines(0).Split(ControlChars.Tab).Skip(1))
                            Assert.Equal({"15.03." & year, "Meier", "Arzneimittel", "True", "12,5", "Apotheke"}, lines(1).Split(ControlChars.Tab).Skip(1))
                        End Sub)
                OpenZuz(Sub(z)
                            Dim g = z.grdZuzahlung
                            z.TabControl1.SelectedIndex = 0
                            ' The month filter at index 3 hides the February row 1 and leaves the
                            ' March row 2.
                            z.cboMonat.SelectedIndex = 3
                            Assert.Equal({False, True}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            z.cboAnmerkung.SelectedItem = "Praxis"
                            Assert.Equal({True, False}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            z.cboFilterZuz.SelectedItem = "Arzneimittel"
                            Assert.Equal({False, True}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            Assert.Equal({True, True}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            ' Choosing the remark filter again after Reset must show its row
                            ' again, not leave all rows visible.
                            z.cboAnmerkung.SelectedItem = "Praxis"
                            Assert.Equal({True, False}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()

                            ' Clicking column 0 of row 1 selects the February row for
                            ' mnuZuzDelRow. Header plus one row remain, and the total drops to
                            ' 12,50.
                            ClickCell(g, 1, 0)
                            Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                            z.mnuZuzDelRow.PerformClick()
                            Assert.Equal(2, g.Rows.Count)
                            Assert.Equal("12,50", z.txtSumme.Text)

                            Answer("können jetzt editiert werden", DialogResult.OK)
                            ' The toolbar button turns edit mode on, the typed remark is committed
                            ' with Enter, and the second click turns edit mode off and saves it.
                            z.tlbEdTabZuz.PerformClick()
                            Dim ed = CType(g.Editor, TextBox)
                            ed.Text = "" : Type(ed, "Hausarzt") : Press(ed, Keys.Enter)
                            z.tlbEdTabZuz.PerformClick()
                            ' mnuEnde ends the program from frmZuz. The single remaining line must
                            ' then carry "Hausarzt" as its remark.
                            z.mnuEnde.PerformClick()
                        End Sub)
            End Sub)
        Assert.Equal({"15.03." & year, "Meier", "Arzneimittel", "True", "12,5", "Hausarzt"}, File.ReadAllLines(table).Single().Split(ControlChars.Tab).Skip(1))
    End Sub

    ''' <summary>"Berechnen" on tab 0: 2 % of Meier's 30.000,00 is 600,00; paid 650,00
    ''' gives a refund of 50,00.</summary>
    <Fact>
    Public Sub LimitAndRefund()
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            Pay(z, Date.Today, "Zahnersatz", "650", False, "")
                            ' Button1 computes 2 % of 30.000,00 = 600,00 as the limit, and the
                            ' refund is 650,00 − 600,00 = 50,00.
                            z.Button1.PerformClick()
                            Assert.Equal({"30.000,00", "600,00", "650,00", "50,00"}, {z.txtBruttoGesamt.Text, z.lblBelastungsgrenze.Text, z.lblZuzahlung.Text, z.lblErstattung.Text})
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>An emptied allowance is refused; new allowances through the menu are written to
    ''' Freibetraege.dat and used:
    ''' spouse 6.000 → 2 % of 24.000 = 480,00; after a restart the toolbar dialog and the child
    ''' allowance 8.000 → 2 % of 22.000 = 440,00.</summary>
    <Fact>
    Public Sub Allowances()
        Dim file As String = Path.Combine(Fresh(), "Benutzer", "Freibetraege.dat")
        Run(Sub()
                AnswerMeier()
                Answer("frmFreibetraege", Sub(f)
                                              Dim ehep = Find(Of TextBox)(f, "txtFreiBetrEhep")
                                              ' Backspace on the emptied box runs its key
                                              ' handling. OK must then be refused with the queued
                                              ' message, and the dialog stays open for the valid
                                              ' values.
                                              ehep.Text = "" : Press(ehep, Keys.Back)
                                              Answer("Bitte gültige Freibeträge eingeben.", DialogResult.OK)
                                              Find(Of Button)(f, "OK_Button").PerformClick()
                                              Income(ehep, "6000")
                                              Income(Find(Of TextBox)(f, "txtFreiBetrKind"), "8000")
                                              Find(Of Button)(f, "OK_Button").PerformClick()
                                          End Sub)
                OpenZuz(Sub(z)
                            ' The frmFreibetraege reply queued above answers this menu click. The
                            ' new values go to Freibetraege.dat as "6000,8000".
                            z.mnuFreiBetrAnp.PerformClick()
                            Assert.Equal("6000,8000", IO.File.ReadAllText(file).Trim())
                            ' With the spouse ticked the income after allowances is 30.000 − 6.000
                            ' = 24.000, and 2 % of that is 480,00.
                            Click(z.chkEhePart)
                            z.Button1.PerformClick()
                            Assert.Equal("480,00", z.lblBelastungsgrenze.Text)
                        End Sub)
                ' The toolbar dialog after the restart is cancelled, so the allowances read from
                ' Freibetraege.dat stay in force.
                Answer("frmFreibetraege", Sub(f) Find(Of Button)(f, "Cancel_Button").PerformClick())
                OpenZuz(Sub(z)
                            z.tlbFreiBetrAnp.PerformClick()
                            Click(z.chkEhePart)
                            z.lblKinder.Value = 1 : Leave(z.lblKinder)
                            z.Button1.PerformClick()
                            ' 440,00 is 2 % of 30.000 − 8.000 = 22.000. After the click on the
                            ' spouse box and one child, only the child allowance counts.
                            Assert.Equal("440,00", z.lblBelastungsgrenze.Text)
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Spouse and child (an emptied income box counts as 0) are added through
    ''' frmEhepartner, the spouse is shown by a
    ''' click, edited and saved; the child is deleted and stays deleted after a restart; the table
    ''' prints.</summary>
    <Fact>
    Public Sub PersonsTab()
        Dim persons As String = Path.Combine(Fresh(), "Benutzer", "Meier", "Personen.dat")
        Run(Sub()
                AnswerMeier(Sub(f) Type(Find(Of TextBox)(f, "txtVersNr"), "M1"))
                OpenZuz(Sub(z)
                            z.TabControl1.SelectedIndex = 1
                            Answer("frmEhepartner", Sub(f)
                                                        Type(Find(Of TextBox)(f, "txtName"), "Anna")
                                                        Type(Find(Of TextBox)(f, "txtKk"), "Tk")
                                                        Income(Find(Of TextBox)(f, "txtEink1"), "12000")
                                                        Find(Of Button)(f, "btnWeiter").PerformClick()
                                                    End Sub)
                            Answer("Sollen die eingegebenen Daten von: Anna gespeichert werden?", DialogResult.Yes)
                            z.btnEhepartner.PerformClick()
                            Answer("frmEhepartner", Sub(f)
                                                        Type(Find(Of TextBox)(f, "txtName"), "Tom")
                                                        ' Tom's emptied income box counts as 0. The
                                                        ' household total is 30.000 + 12.000 + 0 =
                                                        ' 42.000,00.
                                                        Income(Find(Of TextBox)(f, "txtEink2"), "")
                                                        Find(Of Button)(f, "btnWeiter").PerformClick()
                                                    End Sub)
                            Answer("Sollen die eingegebenen Daten von: Tom gespeichert werden?", DialogResult.Yes)
                            z.btnKinder.PerformClick()
                            Assert.Equal("42.000,00", z.lblBruttoGes.Text)
                            z.TabControl1.SelectedIndex = 0
                            z.Button1.PerformClick()
                            ' btnAntrag fills the tabDrucken grid. The cells read below hold the
                            ' name, the insurer and "Vers.-Nr.: M1" from frmAnlegen.
                            z.TabControl1.SelectedIndex = 2 : z.btnAntrag.PerformClick()
                            Assert.Equal({"Meier", "AOK", "Meier", "Vers.-Nr.: M1"}, {z.tabDrucken(1, 3), z.tabDrucken(12, 1), z.tabDrucken(43, 1), z.tabDrucken(20, 1)}.Select(Function(v) CStr(v)))
                            z.TabControl1.SelectedIndex = 1
                            Assert.Equal("42.000,00", z.txtBruttoGesamt.Text)

                            ' Row 2 is the spouse. The click loads her into the detail fields, so
                            ' txtVers edits her record, and btnMitglieder saves it.
                            ClickCell(z.tabPersonen, 2, 2)
                            Assert.Equal({"Ehepartner", "Anna", "12.000,00"}, {z.lblStatus.Text, z.txtMitglName.Text, z.lblBrutto.Text})
                            Type(z.txtVers, "A123")
                            z.btnMitglieder.PerformClick()

                            ' Row 3 is the child. After the delete, the detail fields show the
                            ' spouse again.
                            ClickCell(z.tabPersonen, 3, 2)
                            Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                            Click(z.btnDelPerson)
                            Assert.Equal("Anna", z.txtMitglName.Text)

                            ' Three replies are queued: the preview, then two "Print" answers that
                            ' the print button uses.
                            AnswerPreview() : Answer("Print", DialogResult.OK) : Answer("Print", DialogResult.OK)
                            z.tlbPrintPersonen.PerformClick()
                        End Sub)
                ' After the restart the persons grid has a header row plus two persons, so the
                ' deleted child has not come back from Personen.dat.
                OpenZuz(Sub(z) Assert.Equal(3, z.tabPersonen.Rows.Count))
            End Sub)
        Dim lines = File.ReadAllLines(persons, Text.Encoding.Unicode)
        Assert.Equal({"Mitglied", "Ehepartner"}, lines.Select(Function(l) l.Split(ControlChars.Tab)(0)))
        ' The spouse line holds status, name, "frei", the edited insurance number A123 and the
        ' insurer, written as Unicode text.
        Assert.Equal({"Ehepartner", "Anna", "frei", "A123", "Tk"}, lines(1).Split(ControlChars.Tab).Take(5))
    End Sub

    ''' <summary>Insurer address and bank data are saved and come back after a restart;
    ''' the letter carries sender, insurer and the calculated figures and prints.</summary>
    <Fact>
    Public Sub RefundLetter()
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            Pay(z, Date.Today, "Zahnersatz", "650", False, "")
                            z.TabControl1.SelectedIndex = 2
                            Type(z.txtKkStr, "Hauptstr. 1") : Type(z.txtKkOrt, "24103 Kiel")
                            ' Address and bank data are saved with separate buttons. The second
                            ' OpenZuz reads both back from the files.
                            z.btnSave.PerformClick()
                            Type(z.txtBankname, "Sparkasse") : Type(z.txtIban, "DE02120300000000202051")
                            z.btnSaveBank.PerformClick()
                        End Sub)
                OpenZuz(Sub(z)
                            z.TabControl1.SelectedIndex = 2
                            Assert.Equal({"AOK", "Hauptstr. 1", "24103 Kiel", "Sparkasse", "DE02120300000000202051"},
                                         {z.txtKrankenkasse.Text, z.txtKkStr.Text, z.txtKkOrt.Text, z.txtBankname.Text, z.txtIban.Text})
                            z.btnAntrag.PerformClick()
                            Dim t = z.tabDrucken
                            ' The letter grid carries the income 30.000,00, the limit 600,00 and
                            ' the refund 50,00 from the 650,00 co-payment, the same figures
                            ' LimitAndRefund computes.
                            Assert.Equal({"Meier", "AOK", "Hauptstr. 1", "30.000,00", "600,00", "50,00"},
                                         {t(1, 3), t(12, 1), t(13, 1), t(27, 2), t(35, 2), t(36, 2)}.Select(Function(v) CStr(v)))
                            Assert.Equal("IBAN: DE02120300000000202051", t(7, 3))
                            AnswerPreview() : Answer("Print", DialogResult.OK)
                            z.btnDruckAntrag.PerformClick()
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Co-payment table: the print preview holds the page with the rows.</summary>
    <Fact>
    Public Sub PrintCoPaymentTable()
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            Pay(z, Date.Today, "Kur", "20", True, "Klinik")
                            AnswerPreview() : Answer("Print", DialogResult.OK) : Answer("Print", DialogResult.OK)
                            z.tlbPrintTabZuz.PerformClick()
                            ' Printing must leave column 0 of grdZuzahlung shown in the grid.
                            Assert.True(z.grdZuzahlung.Cols(0).Visible)
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Documents: a file is added with name and date (frmDialogDokname) and opened,
    ''' shown, renamed through frmDialogDokname (a second file under that name is refused), the
    ''' list printed, and the file deleted.</summary>
    <Fact>
    Public Sub Documents()
        Dim belege As String = Path.Combine(Fresh(), "Benutzer", "Meier", "Belege")
        Dim source As String = Path.Combine(Scratch("scan"), "Quittung.txt")
        File.WriteAllText(source, "Quittung 20,00 Euro")
        ' The second file lies in the same scratch folder and differs in content. That lets the
        ' collision check prove the stored file was left alone.
        Dim zweite As String = Path.Combine(Path.GetDirectoryName(source), "Zweite.txt")
        File.WriteAllText(zweite, "Quittung 5,00 Euro")
        ' FakeViewer's log collects each path the program hands to xdg-open.
        Dim opened As String = FakeViewer()
        ' Stored documents are named after the typed name plus "_" and the day as ddMMyyyy,
        ' keeping the source's extension.
        Dim day As String = Date.Today.ToString("ddMMyyyy")
        ' Answers the next frmDialogDokname with the name typed (today's date).
        Dim answerName = Sub(name As String) Answer("frmDialogDokname", Sub(d)
                                                                           Dim n = Find(Of TextBox)(d, "txtDokName")
                                                                           n.Text = "" : Type(n, name)
                                                                           Find(Of Button)(d, "OK_Button").PerformClick()
                                                                       End Sub)
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            Answer("frmAlleDokumente", Sub(f)
                                                           ' The file dialog, the name dialog and the open
                                                           ' question are queued in the order btnNewDok shows
                                                           ' them.
                                                           AnswerOpenFile(source)
                                                           answerName("Rezept")
                                                           Answer("Soll das Dokument jetzt geöffnet werden?", DialogResult.Yes)
                                                           Find(Of Button)(f, "btnNewDok").PerformClick()
                                                           Assert.True(File.Exists(Path.Combine(belege, "Rezept_" & day & ".txt")))
                                                           Dim docs = Find(Of ListBox)(f, "lstDocs")
                                                           docs.SelectedIndex = 0
                                                           ' Showing the selected document opens it a second
                                                           ' time, so the viewer log gets a second line.
                                                           Find(Of Button)(f, "btnZeigeDok").PerformClick()

                                                           answerName("Beleg")
                                                           Find(Of Button)(f, "btnUmbenennen").PerformClick()
                                                           Assert.Equal({"Beleg_" & day & ".txt"}, docs.Items.Cast(Of String)())
                                                           ' A second file under the same name and date leaves the stored one as it was.
                                                           AnswerOpenFile(zweite)
                                                           answerName("Beleg")
                                                           Answer("Fehler beim kopieren von Datei", DialogResult.OK)
                                                           Find(Of Button)(f, "btnNewDok").PerformClick()
                                                           Assert.Equal("Quittung 20,00 Euro", File.ReadAllText(Path.Combine(belege, "Beleg_" & day & ".txt")))
                                                           docs.SelectedIndex = 0

                                                           AnswerPreview() : Answer("Print", DialogResult.OK) : Answer("Print", DialogResult.OK)
                                                           Find(Of Button)(f, "btnPrint").PerformClick()
                                                           Answer("wirklich gelöscht werden?", DialogResult.Yes)
                                                           Find(Of Button)(f, "btnDelete").PerformClick()
                                                           Assert.Empty(Directory.GetFiles(belege))
                                                           f.Close()
                                                       End Sub)
                            z.tlbHoleDok.PerformClick()
                        End Sub)
            End Sub)
        ' The log holds exactly the two opens before the rename: after adding, and from
        ' btnZeigeDok. Both lines end in Belege/Rezept_ with the date.
        Dim shown = File.ReadAllLines(opened)
        Assert.Equal(2, shown.Length)
        Assert.All(shown, Sub(l) Assert.EndsWith("/Belege/Rezept_" & day & ".txt", l))
    End Sub

    ''' <summary>Options and quit: colours, line style and font are set on tab OPTIONEN and
    ''' saved, by quitting (with the kind list and window size) or with "Speichern"; after a
    ''' restart they are back.</summary>
    <Fact>
    Public Sub OptionsAndQuit()
        Dim data As String = Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            z.tlbOpt.PerformClick()
                            ' The colour reply is queued before btnAltTabZuz, which shows the
                            ' colour dialog. The colour becomes the alternate row colour of
                            ' grdZuzahlung.
                            AnswerCommon(Of ColorDialog)("Color", Sub(d) d.Color = Drawing.Color.LightBlue)
                            z.btnAltTabZuz.PerformClick()
                            Click(z.optExcelLine)
                            AnswerCommon(Of FontDialog)("Font", Sub(d) d.Font = New Drawing.Font("DejaVu Serif", 11))
                            z.btnFont.PerformClick()
                            ' Quitting through the toolbar writes options, window data and the
                            ' kind list. The loop below checks that the three files exist.
                            z.tlbBeenden.PerformClick()
                        End Sub)
                For Each name In {"Optionen.dat", "FormInfo.dat", Path.Combine("Benutzer", "ListeZuz.txt")}
                    Assert.True(File.Exists(Path.Combine(data, name)), name)
                Next
                OpenZuz(Sub(z)
                            z.tlbOpt.PerformClick()
                            Assert.True(z.optExcelLine.Checked)
                            ' After the restart the persons grid gets its own alternate colour,
                            ' saved this time with btnSaveOpt instead of by quitting.
                            AnswerCommon(Of ColorDialog)("Color", Sub(d) d.Color = Drawing.Color.MistyRose)
                            z.btnAltTabPers.PerformClick()
                            z.btnSaveOpt.PerformClick()
                        End Sub)
                OpenZuz(Sub(z)
                            ' Colours are compared as ARGB values. This checks the colour value
                            ' itself, whether it comes back as a named or a plain colour.
                            Assert.Equal(Drawing.Color.LightBlue.ToArgb(), z.grdZuzahlung.Styles.Alternate.BackColor.ToArgb())
                            Assert.Equal(Drawing.Color.MistyRose.ToArgb(), z.tabPersonen.Styles.Alternate.BackColor.ToArgb())
                            Assert.Equal({"DejaVu Serif", "11"}, {z.grdZuzahlung.Font.Name, z.grdZuzahlung.Font.Size.ToString()})
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Help and info: both help pages open over frmZuz and close on a key; the
    ''' shipped help pages open from the help menu, the ALG II menu and frmDialog's help button; the
    ''' info names the program and its version.</summary>
    <Fact>
    Public Sub HelpAndInfo()
        Fresh()
        Dim opened As String = FakeViewer()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            For Each page In {"frmHilfeZuz", "frmHilfePersonen"}
                                Answer(page, Sub(f)
                                                 ' Each help window takes frmZuz's bounds, lying
                                                 ' exactly over it. Escape closes it.
                                                 Assert.Equal(z.Bounds, f.Bounds)
                                                 Press(f, Keys.Escape)
                                             End Sub)
                            Next
                            z.mnuHilfeZuz.PerformClick()
                            z.mnuHilfePers.PerformClick()
                            Answer("frmInfo", Sub(f)
                                                  Assert.Equal("Version " & MyProject.Application.Info.Version.ToString(), Find(Of Label)(f, "lblVersion").Text)
                                                  Find(Of Button)(f, "OK_Button").PerformClick()
                                              End Sub)
                            z.InfoToolStripMenuItem.PerformClick()
                            ' mnuHelp opens index.htm, and mnuAlg2 and frmDialog's btnHilfeAlg2
                            ' each open alg2.htm: three viewer lines in all.
                            z.mnuHelp.PerformClick()
                            z.mnuAlg2.PerformClick()
                            Answer("frmDialog", Sub(f)
                                                    Find(Of Button)(f, "btnHilfeAlg2").PerformClick()
                                                    f.Close()
                                                End Sub)
                            ' Ticking chkSozialhilfe shows frmDialog, answered above by pressing
                            ' its help button and closing it.
                            Click(z.chkSozialhilfe)
                        End Sub)
            End Sub)
        ' Up to 50 × 100 ms = 5 s are spent waiting for three lines, because the viewer script
        ' runs as its own process and may write after the clicks return.
        For i = 1 To 50
            If File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 3 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim hilfe As String = Path.Combine(MyProject.Application.Info.DirectoryPath, "Hilfe") & "/"
        ' The lines are sorted before comparing, so the order in which the viewer processes
        ' finished does not matter.
        Assert.Equal({hilfe & "alg2.htm", hilfe & "alg2.htm", hilfe & "index.htm"}, File.ReadAllLines(opened).OrderBy(Function(l) l))
    End Sub

    ''' <summary>Mono's finalizer: the spouse and child dialogs (made anew each time) are opened,
    ''' typed into and closed, their save question answered No, four times; Ui lets go of the
    ''' windows and a forced collection finalizes them: the process goes on.</summary>
    <Fact>
    Public Sub DialogsFinalized()
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            z.TabControl1.SelectedIndex = 1
                            ' Four rounds of spouse and child give eight new frmEhepartner
                            ' dialogs, each answered No to the save question.
                            For i = 1 To 4
                                For Each b In {z.btnEhepartner, z.btnKinder}
                                    Answer("frmEhepartner", Sub(f)
                                                                Type(Find(Of TextBox)(f, "txtName"), "Anna")
                                                                Find(Of Button)(f, "btnWeiter").PerformClick()
                                                            End Sub)
                                    Answer("Sollen die eingegebenen Daten von: Anna gespeichert werden?", DialogResult.No)
                                    b.PerformClick()
                                Next
                            Next
                            ' Forget drops the references to the windows. The forced collection
                            ' then runs their finalizers while the process keeps running.
                            Forget()
                            GC.Collect() : GC.WaitForPendingFinalizers()
                        End Sub)
            End Sub)
    End Sub
End Class
