Imports System.Reflection
Imports MediDatEr.My

''' <summary>The general jobs of the user window and of the main window's menus and toolbar.</summary>
Public Class GeneralTests
    Private Shared ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")

    ''' <summary>Backup of all users: the folder picked in the folder dialog gets the Benutzer folder.</summary>
    <Fact>
    Public Sub BackupAllUsers()
        Dim ziel As String = Path.Combine(Home, "Sicherung")
        If Directory.Exists(ziel) Then Directory.Delete(ziel, True)
        Directory.CreateDirectory(ziel)
        Run(Sub()
                Dim f As frmAnlegen = UserTests.Start()
                UserTests.CreateUser(f, "Anna")
                UserTests.CreateUser(f, "Berta")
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
                        c.PerformClick()
                        c.GetType().GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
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
                    Answer("frmInfo", Sub(d)
                                          Assert.Equal("Version " & GetType(frmInfo).Assembly.GetName().Version.ToString(), Find(Of Label)(d, "lblVersion").Text)
                                          Find(Of Button)(d, "OK_Button").PerformClick()
                                      End Sub)
                    item.PerformClick()
                Next
                For Each hilfe In {"frmHilfeBlutdruck", "frmHilfeLabor", "frmHilfeNiere"}
                    Answer(hilfe, Sub(d) Press(d, Keys.Escape))
                Next
                m.mnuHilfeBlutdr.PerformClick()
                m.mnuHilfeLab.PerformClick()
                m.mnuHilfeNiere.PerformClick()
                m.mnuVerknuepf.PerformClick()
            End Sub)
        Assert.Contains("Path=" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MediDatEr.exe"), File.ReadAllLines(link).Select(Function(z) z.Replace("\", "/")))
    End Sub

    ''' <summary>Options from the toolbar (lab print columns, no appointment reminder) and from the
    ''' menu (black-and-white print) last after "Programm beenden" and a new start.</summary>
    <Fact>
    Public Sub OptionsLastAfterRestart()
        Run(Sub()
                Dim m As frmMediDatErf = OpenMain()
                Answer("frmOptionen", Sub(d)
                                          Dim o As frmOptionen = CType(d, frmOptionen)
                                          o.opt2SpLabNi.Checked = True
                                          o.chkTermin.Checked = False
                                          o.OK_Button.PerformClick()
                                      End Sub)
                m.tlbOpt.PerformClick()
                Answer("frmOptionen", Sub(d)
                                          Dim o As frmOptionen = CType(d, frmOptionen)
                                          Assert.True(o.opt2SpLabNi.Checked)
                                          o.chkSwBlutdr.Checked = True
                                          o.OK_Button.PerformClick()
                                      End Sub)
                m.mnuOpt.PerformClick()
                m.mnuEnde.PerformClick()
                Application.DoEvents()
                termin = True : SwBlutdr = False
                Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
                f.Show()
                f.btnStart.PerformClick()
                Answer("frmOptionen", Sub(d)
                                          Dim o As frmOptionen = CType(d, frmOptionen)
                                          Assert.True(o.opt2SpLabNi.Checked)
                                          Assert.False(o.chkTermin.Checked)
                                          Assert.True(o.chkSwBlutdr.Checked)
                                          o.Cancel_Button.PerformClick()
                                      End Sub)
                MyProject.Forms.frmMediDatErf.mnuOpt.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Copy to a USB stick from the user window, on a folder standing for the stick's root
    ''' (the list entry "..\" seen from a folder inside it): the program files and the data tree
    ''' arrive. The main menu opens the same window.</summary>
    <Fact>
    Public Sub CopyToUsbStick()
        Dim stick As String = Path.Combine(Home, "Stick")
        If Directory.Exists(stick) Then Directory.Delete(stick, True)
        Directory.CreateDirectory(Path.Combine(stick, "x"))
        Dim cwd As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(stick, "x")
        Try
            Run(Sub()
                    Dim f As frmAnlegen = UserTests.Start()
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
            Environment.CurrentDirectory = cwd
        End Try
        Dim vr As String = Path.Combine(stick, "VR-MediDatEr")
        For Each datei In {"MediDatEr.exe", "C1.Win.C1FlexGrid.2.dll", "C1.Win.C1Chart.2.dll", "Interop.Shell32.dll", Path.Combine("Benutzer", "Anna.vrm")}
            Assert.True(File.Exists(Path.Combine(vr, datei)), datei)
        Next
    End Sub
End Class
