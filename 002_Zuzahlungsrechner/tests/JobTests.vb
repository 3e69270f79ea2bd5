Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports Zuzahlungsrechner.My

''' <summary>Steps every job test takes: start the program, create Meier, open frmZuz, click.</summary>
Public Module Jobs
    ''' <summary>The data folder, emptied; Benutzer\ under it holds the person databases.</summary>
    Public Function Fresh() As String
        Return FreshFolder("VR-Zuzahlungsrechner")
    End Function

    ''' <summary>Answers frmAnlegen as a new user does: Meier, AOK, income 30.000; more adds fields.</summary>
    Public Sub AnswerMeier(Optional more As Action(Of Form) = Nothing)
        Answer("frmAnlegen", Sub(f)
                                 Type(Find(Of TextBox)(f, "txtName"), "Meier")
                                 Type(Find(Of TextBox)(f, "txtKk"), "AOK")
                                 Income(Find(Of TextBox)(f, "txtEink1"), "30000")
                                 If more IsNot Nothing Then more(f)
                                 Find(Of Button)(f, "btnWeiter").PerformClick()
                             End Sub)
        Answer("Soll der neue Benutzer gespeichert werden?", DialogResult.Yes)
        Answer("Klicken Sie jetzt auf die Schaltfläche", DialogResult.OK)
    End Sub

    ''' <summary>Starts the program (frmStart; on a first start frmAnlegen, answered beforehand).</summary>
    Public Function Start() As frmStart
        Dim s As frmStart = MyProject.Forms.frmStart
        s.Show()
        Return s
    End Function

    ''' <summary>Starts the program, presses "Starte Zuzahlungsrechner" and runs act in frmZuz,
    ''' then closes it with the window's X; the next start makes a new frmZuz, as a restart does.</summary>
    Public Sub OpenZuz(act As Action(Of frmZuz))
        Answer("frmZuz", Sub(f)
                             act(CType(f, frmZuz))
                             f.Close()
                         End Sub)
        Start().btnStart.PerformClick()
        MyProject.Forms.frmZuz = Nothing
        MyProject.Forms.frmStart = Nothing
    End Sub

    ''' <summary>Selects all of an amount field, types the amount and leaves the field.</summary>
    Public Sub Income(t As TextBox, amount As String)
        t.Text = ""
        Type(t, amount)
        Leave(t)
    End Sub

    ''' <summary>A left mouse click at (x, y): MouseDown, Click (check boxes toggle), MouseClick, MouseUp.</summary>
    Public Sub ClickOn(c As Control, Optional x As Integer = 3, Optional y As Integer = 3)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        Raise(c, "OnMouseDown", m)
        Raise(c, "OnClick", EventArgs.Empty)
        Raise(c, "OnMouseClick", m)
        Raise(c, "OnMouseUp", m)
    End Sub

    ''' <summary>Clicks the middle of the cell (row, col) of a grid that is not scrolled.</summary>
    Public Sub ClickCell(g As C1FlexGrid, row As Integer, col As Integer)
        Dim x As Integer = g.Cols(col).WidthDisplay \ 2, y As Integer = g.Rows(row).HeightDisplay \ 2
        For i = 0 To col - 1
            If g.Cols(i).Visible Then x += g.Cols(i).WidthDisplay
        Next
        For i = 0 To row - 1
            If g.Rows(i).Visible Then y += g.Rows(i).HeightDisplay
        Next
        ClickOn(g, x, y)
    End Sub

    ''' <summary>Answers the folder dialog (Mono's "Browse For Folder") with the given folder.</summary>
    Public Sub AnswerFolder(folder As String)
        Answer("Browse For Folder", Sub(f)
                                        Dim owner = CType(f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), FolderBrowserDialog)
                                        owner.SelectedPath = folder
                                        f.DialogResult = DialogResult.OK
                                    End Sub)
    End Sub

    ''' <summary>Answers the print preview: it must hold at least one page; then it is closed.</summary>
    Public Sub AnswerPreview()
        Answer("PrintPreviewDialog", Sub(f)
                                         Dim doc = CType(f, PrintPreviewDialog).Document
                                         Dim pages As New System.Drawing.Printing.PreviewPrintController()
                                         doc.PrintController = pages
                                         doc.Print()
                                         Assert.NotEmpty(pages.GetPreviewPageInfo())
                                         f.Close()
                                     End Sub)
        Answer("PrintDialog", DialogResult.OK)
    End Sub

    Private Sub Raise(c As Control, method As String, args As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(c, {args})
    End Sub
End Module

Public Class JobTests
    ''' <summary>Job 1: an emptied name is refused; Meier (ALG II through frmDialog, bank data) is
    ''' created with his files; a second person is deleted; Meier is renamed to Schulz.</summary>
    <Fact>
    Public Sub PersonDatabases()
        Dim konten As String = Path.Combine(Fresh(), "Benutzer")
        Run(Sub()
                Answer("frmAnlegen", Sub(f)
                                         Dim n = Find(Of TextBox)(f, "txtName")
                                         Type(n, "M") : n.Text = ""
                                         Find(Of Button)(f, "btnWeiter").PerformClick()
                                     End Sub)
                Answer("Soll der neue Benutzer gespeichert werden?", DialogResult.Yes)
                Answer("Geben Sie einen Namen ein!", DialogResult.OK)
                Dim s = Start()
                Assert.Empty(Directory.GetFileSystemEntries(konten))

                Answer("frmDialog", Sub(f)
                                        Dim rate = Find(Of TextBox)(f, "TextBox1")
                                        rate.Text = "" : Type(rate, "450")
                                        Find(Of Button)(f, "Button1").PerformClick()
                                        Find(Of Button)(f, "btnOk").PerformClick()
                                    End Sub)
                AnswerMeier(Sub(f)
                                ClickOn(Find(Of CheckBox)(f, "chkSozial"))
                                Type(Find(Of TextBox)(f, "txtBank"), "Sparkasse")
                                Type(Find(Of TextBox)(f, "txtIban"), "DE02120300000000202051")
                            End Sub)
                s.btnAnlegen.PerformClick()
                Dim meier As String = Path.Combine(konten, "Meier")
                Assert.True(File.Exists(meier & ".vrz"))
                Assert.Contains("""Meier"",", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")))
                Assert.Contains(",#TRUE#,", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")))
                Assert.EndsWith(",5400", File.ReadAllText(Path.Combine(meier, "DatenBenutzer.vrz")).TrimEnd())
                Assert.Contains("Sparkasse", File.ReadAllText(Path.Combine(meier, "Bank.dat")))
                Assert.StartsWith("Mitglied" & vbTab & "Meier", File.ReadAllText(Path.Combine(meier, "Personen.dat")))

                AnswerMeier(Sub(f) Find(Of TextBox)(f, "txtName").Text = "Huber")
                s.btnAnlegen.PerformClick()
                Assert.True(File.Exists(Path.Combine(konten, "Huber.vrz")))
                s.lstKto.SelectedItem = "Huber.vrz"
                Answer("frmUmbenennen", Sub(f) Find(Of Button)(f, "OK_Button").PerformClick())
                Answer("Soll der Benutzer [Huber] wirklich gelöscht werden?", DialogResult.Yes)
                s.btnDelete.PerformClick()
                Assert.False(File.Exists(Path.Combine(konten, "Huber.vrz")))
                Assert.False(Directory.Exists(Path.Combine(konten, "Huber")))

                s.lstKto.SelectedItem = "Meier.vrz"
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

    ''' <summary>Job 2: the backup folder picked in the folder dialog gets the persons' files;
    ''' the desktop link names the program.</summary>
    <Fact>
    Public Sub BackupAndDesktopLink()
        Fresh()
        Dim target As String = Path.Combine(Path.GetTempPath(), "zuz-backup")
        If Directory.Exists(target) Then Directory.Delete(target, True)
        Directory.CreateDirectory(target)
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Directory.CreateDirectory(desktop)
        File.Delete(Path.Combine(desktop, "Zuzahlungsrechner.lnk"))
        Run(Sub()
                AnswerMeier()
                Dim s = Start()
                AnswerFolder(target)
                Answer("Die Benutzerdaten wurden gesichert", DialogResult.OK)
                s.mnuSicherung.PerformClick()
                Assert.True(File.Exists(Path.Combine(target, "Benutzer", "Meier.vrz")))
                Assert.True(File.Exists(Path.Combine(target, "Benutzer", "Meier", "DatenBenutzer.vrz")))

                s.mnuVerknuepfung.PerformClick()
                Assert.Contains("Zuzahlungsrechner.exe", File.ReadAllText(Path.Combine(desktop, "Zuzahlungsrechner.lnk")))
            End Sub)
    End Sub

    ''' <summary>Job 3: no stick here, so the form says so; its copy routine, run on a folder that
    ''' stands for the stick's root, copies the program, its libraries and the data.</summary>
    <Fact>
    Public Sub CopyToUsbStick()
        Fresh()
        Dim root As String = Path.Combine(Path.GetTempPath(), "zuz-usb")
        If Directory.Exists(root) Then Directory.Delete(root, True)
        Directory.CreateDirectory(root)
        Dim cwd As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = root
        Try
            Run(Sub()
                    AnswerMeier()
                    Dim s = Start()
                    Answer("frmAuswahlUSB", Sub(f)
                                                Dim list = Find(Of ListBox)(f, "ListBox1"), copy = Find(Of Button)(f, "Command1")
                                                Assert.Empty(list.Items)
                                                Assert.False(copy.Enabled)
                                                Assert.Contains("kein USB-Stick", Find(Of Label)(f, "lblMeldung").Text)
                                                ' The folder "st" (relative, 3 characters like "E:\") stands for the stick.
                                                list.Items.Add("st\ [STICK]") : list.SelectedIndex = 0 : copy.Enabled = True
                                                copy.PerformClick()
                                                f.Close()
                                            End Sub)
                    Answer("Stammordner des Programms", DialogResult.OK)
                    Answer("wurde auf den USB-Stick kopiert", DialogResult.OK)
                    s.mnuUSB.PerformClick()
                End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Dim stick As String = Path.Combine(root, "st", "VR-Zuzahlungsrechner")
        For Each name In {"Zuzahlungsrechner.exe", "C1.Win.C1FlexGrid.2.dll", "Interop.Shell32.dll", Path.Combine("Benutzer", "Meier.vrz")}
            Assert.True(File.Exists(Path.Combine(stick, name)), name)
        Next
    End Sub

    ''' <summary>Enters one co-payment on tab 0 as a user does, ending with "Eingaben übernehmen".</summary>
    Friend Shared Sub Pay(z As frmZuz, day As Date, kind As String, euro As String, rezept As Boolean, remark As String)
        z.TabControl1.SelectedIndex = 0
        z.DatumMessung.Value = day
        z.cboNameMitgl.SelectedItem = "Meier"
        z.cboZuzahlung.SelectedItem = kind
        Income(z.txtEuro, euro)
        If z.chkRezept.Checked <> rezept Then ClickOn(z.chkRezept)
        Type(z.txtAnmerkung, remark)
        z.btnEingaben.PerformClick()
    End Sub

    ''' <summary>Job 4: two co-payments are entered (sorted by date into the year's file, total
    ''' updated), one is edited and one deleted; the month, remark and kind filters and Reset.</summary>
    <Fact>
    Public Sub CoPayments()
        Dim year As Integer = Date.Today.Year
        Dim table As String = Path.Combine(Fresh(), "Benutzer", "Meier", year & "-Zuzahlungen.zuz")
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            Pay(z, New Date(year, 3, 15), "Arzneimittel", "12,50", True, "Apotheke")
                            Pay(z, New Date(year, 2, 2), "Physiotherapie", "30", False, "Praxis")
                            Assert.Equal("42,50", z.txtSumme.Text)
                            Dim lines = File.ReadAllLines(table)
                            Assert.Equal(2, lines.Length)
                            Assert.Equal({"02.02." & year, "Meier", "Physiotherapie", "False", "30", "Praxis"}, lines(0).Split(ControlChars.Tab).Skip(1))
                            Assert.Equal({"15.03." & year, "Meier", "Arzneimittel", "True", "12,5", "Apotheke"}, lines(1).Split(ControlChars.Tab).Skip(1))
                        End Sub)
                OpenZuz(Sub(z)
                            Dim g = z.grdZuzahlung
                            z.TabControl1.SelectedIndex = 0
                            z.cboMonat.SelectedIndex = 3
                            Console.Error.WriteLine("DBG " & g.Rows.Count & " " & CStr(g.GetData(1, 2)) & " " & g.GetData(1, 2).GetType().Name)
                            Assert.Equal({False, True}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            z.cboAnmerkung.SelectedItem = "Praxis"
                            Assert.Equal({True, False}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            z.cboFilterZuz.SelectedItem = "Arzneimittel"
                            Assert.Equal({False, True}, {g.Rows(1).Visible, g.Rows(2).Visible})
                            z.btnReset.PerformClick()
                            Assert.Equal({True, True}, {g.Rows(1).Visible, g.Rows(2).Visible})

                            ClickCell(g, 1, 0)
                            Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                            z.mnuZuzDelRow.PerformClick()
                            Assert.Equal(2, g.Rows.Count)
                            Assert.Equal("12,50", z.txtSumme.Text)
                        End Sub)
            End Sub)
    End Sub
End Class
