Imports System.Reflection
Imports MediDatEr.My

''' <summary>The user window frmAnlegen, the program's start form: create, rename, delete a user and
''' open the main window, each through the window's own controls.</summary>
Public Class UserTests
    Private Shared ReadOnly Konten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr", "Benutzer")

    ''' <summary>A fresh data folder and the start form, as the program starts.</summary>
    Friend Shared Function Start() As frmAnlegen
        ' A chart window of an earlier test may have moved the current folder into a data folder
        ' deleted since; the program reads bare file names and starts programs from there.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        FreshFolder("VR-MediDatEr")
        Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
        f.Show()
        Return f
    End Function

    ''' <summary>Creates user name with height 170, birthday 31.12.1980 and sex "weiblich".</summary>
    Friend Shared Sub CreateUser(f As frmAnlegen, name As String)
        If f.btnNewKonto.Visible Then
            Answer("Geben Sie einen Benutzer-Namen ein", DialogResult.OK)
            ' A click gives the button the focus (the birthday box is left before it is cleared).
            f.btnNewKonto.Focus() : f.btnNewKonto.PerformClick()
        End If
        Type(f.txtNewBenutzer, name)
        Answer("Optional können Sie jetzt", DialogResult.OK)
        f.btnSaveNewKonto.PerformClick()
        Type(f.txtGroesse, "170") : Leave(f.txtGroesse)
        f.cboGeschl.SelectedIndex = 1
        f.cboGeschl.GetType().GetMethod("OnDropDownClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.cboGeschl, {EventArgs.Empty})
        Type(f.txtGebTag, "31.12.1980") : Leave(f.txtGebTag)
    End Sub

    ''' <summary>In the main window: a lab row, an appointment and a weight; then "Programm beenden".</summary>
    Friend Shared Sub AddData(m As frmMediDatErf)
        m.TabControl1.SelectedIndex = 1
        m.tabLabor.Row = 3
        m.btnLabInsertZeile.PerformClick()
        Answer("frmTermine", Sub(d)
                                 Dim t As frmTermine = CType(d, frmTermine)
                                 t.txtText.Text = "Zahnarzt"
                                 t.btnNeu.PerformClick()
                                 t.btnSchliessen.PerformClick()
                             End Sub)
        m.tlbTermine.PerformClick()
        Answer("frmGewicht", Sub(d)
                                 Dim g As frmGewicht = CType(d, frmGewicht)
                                 Type(g.txtGewicht, "70") : Leave(g.txtGewicht)
                                 g.btnNewdaten.PerformClick()
                                 g.Close()
                             End Sub)
        m.mnuGewicht.PerformClick()
        m.mnuEnde.PerformClick()
        Application.DoEvents() ' the quit message Application.Exit posts would end the next dialog
    End Sub

    <Fact>
    Public Sub CreateUser()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                Assert.StartsWith("DEMO-Version", f.LabelVersion.Text)
                CreateUser(f, "anna")
                Assert.Equal("Anna", f.lblBenutzer.Text)
                f.Close()
                f = MyProject.Forms.frmAnlegen
                f.Show()
                Assert.Equal("Anna.vrm", f.lstKto.Text)
                Assert.Equal("170", f.txtGroesse.Text)
                ' The birthday 31.12. has not come yet this year, except on that day.
                Assert.Equal(CStr(Date.Today.Year - 1980 - If(Date.Today < New Date(Date.Today.Year, 12, 31), 1, 0)), f.txtAlter.Text)
                Assert.Equal("weiblich", f.cboGeschl.Text)
            End Sub)
        Assert.True(File.Exists(Path.Combine(Konten, "Anna.vrm")))
    End Sub

    ''' <summary>Two users: a click in the list loads the other one; an empty name and an existing
    ''' name (new user or rename) get the program's message and change nothing.</summary>
    <Fact>
    Public Sub SelectUserAndRefuseNames()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Anna")
                CreateUser(f, "Berta")
                f.lstKto.SelectedItem = "Anna.vrm"
                Click(f.lstKto)
                Assert.Equal("Anna", f.lblBenutzer.Text)
                Assert.Equal("170", f.txtGroesse.Text)
                Answer("Geben Sie einen Benutzer-Namen ein", DialogResult.OK)
                f.btnNewKonto.Focus() : f.btnNewKonto.PerformClick()
                Type(f.txtNewBenutzer, "x") : f.txtNewBenutzer.Clear()
                Answer("Geben Sie einen Benutzer-Namen ein", DialogResult.OK)
                f.btnSaveNewKonto.PerformClick()
                Type(f.txtNewBenutzer, "Berta")
                Answer("existiert bereits", DialogResult.OK)
                f.btnSaveNewKonto.PerformClick()
                f.lstKto.SelectedItem = "Anna.vrm"
                Click(f.lstKto)
                Answer("frmUmbenennen", Sub(d)
                                            Find(Of TextBox)(d, "txtNeu").Text = "Berta"
                                            Find(Of Button)(d, "OK_Button").PerformClick()
                                        End Sub)
                Answer("existiert bereits", DialogResult.OK)
                f.btnUmbenennen.PerformClick()
                Assert.Equal(2, Messages.Where(Function(t) t.Contains("existiert bereits")).Count())
                Assert.Equal(3, Messages.Where(Function(t) t.Contains("Geben Sie einen Benutzer-Namen")).Count())
            End Sub)
        Assert.Equal(2, Directory.GetFiles(Konten, "*.vrm").Length)
        Assert.True(File.Exists(Path.Combine(Konten, "Anna.vrm")))
    End Sub

    ''' <summary>Start opens frmMediDatErf on Anna's empty tables (quitting it: GeneralTests.QuitFromEveryButton).</summary>
    <Fact>
    Public Sub OpenMainWindow()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Anna")
                f.btnStart.PerformClick()
                Assert.False(f.Visible)
                Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                Assert.True(m.Visible)
                Assert.Equal(6, m.TabControl1.TabPages.Count)
                Assert.EndsWith("Anna", m.Text)
                Assert.Equal(2, m.tabBlutdruck.Rows.Count)
            End Sub)
    End Sub

    ''' <summary>Anna with a lab table, an appointment and a weight is renamed to Berta through
    ''' frmUmbenennen (typed "berta", spelled as creation spells it): all her files follow, and Start
    ''' opens Berta's data. A rename to the existing Clara is refused, naming Clara. Clara, chosen
    ''' with the keyboard while Berta is loaded, is renamed alone.</summary>
    <Fact>
    Public Sub RenameUser()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Clara")
                CreateUser(f, "Anna")
                f.btnStart.PerformClick()
                Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                Dim rows As Integer = m.tabLabor.Rows.Count + 1
                AddData(m)
                f = MyProject.Forms.frmAnlegen
                f.Show()
                Answer("Ein Benutzer mit dem Namen " & vbCrLf & "Clara" & vbCrLf & "existiert bereits!", DialogResult.OK)
                For Each name In {"clara", "berta"}
                    Answer("frmUmbenennen", Sub(d)
                                                Dim neu As TextBox = Find(Of TextBox)(d, "txtNeu")
                                                neu.Clear()
                                                Type(neu, name)
                                                Find(Of Button)(d, "OK_Button").PerformClick()
                                            End Sub)
                    f.btnUmbenennen.PerformClick()
                Next
                Assert.Equal("Berta.vrm", f.lstKto.Text)
                Assert.Equal("Berta", f.lblBenutzer.Text)
                ' Clara chosen with the keyboard while Berta is loaded: Clara becomes Dora.
                f.lstKto.SelectedItem = "Clara.vrm"
                Answer("frmUmbenennen", Sub(d)
                                            Dim neu As TextBox = Find(Of TextBox)(d, "txtNeu")
                                            neu.Clear()
                                            Type(neu, "dora")
                                            Find(Of Button)(d, "OK_Button").PerformClick()
                                        End Sub)
                f.btnUmbenennen.PerformClick()
                Assert.Equal({"Berta.vrm", "Dora.vrm"}, f.lstKto.Items.Cast(Of String).OrderBy(Function(n) n, StringComparer.Ordinal))
                f.lstKto.SelectedItem = "Berta.vrm"
                Raise(f.lstKto, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0))
                f.btnStart.PerformClick()
                m = MyProject.Forms.frmMediDatErf
                Assert.EndsWith("Berta", m.Text)
                Assert.Equal(rows, m.tabLabor.Rows.Count)
            End Sub)
        Dim daten As String = Path.GetDirectoryName(Konten)
        Assert.Equal({"Berta-Gewicht.dat", "Berta-Termine.dat", "Berta.vrm", "BertaLaborwerte.dat"}, Directory.GetFiles(daten, "Berta*", SearchOption.AllDirectories).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.Empty(Directory.GetFiles(daten, "Anna*", SearchOption.AllDirectories))
    End Sub

    ''' <summary>Anna with a lab table, a kidney table, a night plan, an appointment and a weight is
    ''' deleted with her reports: all her files are gone and the window asks for a new user. Clara,
    ''' chosen with the keyboard before, is deleted alone.</summary>
    <Fact>
    Public Sub DeleteUser()
        Dim daten As String = Path.GetDirectoryName(Konten)
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Clara")
                CreateUser(f, "Anna")
                f.btnStart.PerformClick()
                Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                Answer("frmOptionen", Sub(o)
                                          CType(o, frmOptionen).chkNachts.Checked = True
                                          CType(o, frmOptionen).OK_Button.PerformClick()
                                      End Sub)
                m.mnuOpt.PerformClick()
                m.mnuNewRowNi.PerformClick()
                AddData(m)
                Assert.Equal(6, Directory.GetFiles(daten, "Anna*", SearchOption.AllDirectories).Length)
                f = MyProject.Forms.frmAnlegen
                f.Show()
                ' Clara chosen with the keyboard while Anna is loaded: only Clara goes.
                f.lstKto.SelectedItem = "Clara.vrm"
                Answer("Soll der Benutzer [Clara] wirklich gelöscht werden?", DialogResult.Yes)
                Answer("Sollen vorhandene Berichte ebenfalls gelöscht werden?", DialogResult.No)
                f.btnDelete.PerformClick()
                Assert.Equal(6, Directory.GetFiles(daten, "Anna*", SearchOption.AllDirectories).Length)
                Assert.Equal("Anna.vrm", f.lstKto.Text)
                Answer("Soll der Benutzer [Anna] wirklich gelöscht werden?", DialogResult.Yes)
                Answer("Sollen vorhandene Berichte ebenfalls gelöscht werden?", DialogResult.Yes)
                f.btnDelete.PerformClick()
                Assert.Equal(0, f.lstKto.Items.Count)
                Assert.False(f.btnDelete.Enabled)
            End Sub)
        Assert.Empty(Directory.GetFiles(daten, "Anna*", SearchOption.AllDirectories))
        Assert.Empty(Directory.GetDirectories(daten, "Berichte-Anna"))
    End Sub

    ''' <summary>"Neuen Benutzer anlegen" after Anna (born 01.02.1980, "weiblich") starts
    ''' with an empty profile; Bernd is saved without Anna's birthday and sex.</summary>
    <Fact>
    Public Sub NewUserStartsEmpty()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Anna")
                Answer("Geben Sie einen Benutzer-Namen ein", DialogResult.OK)
                f.btnNewKonto.Focus() : f.btnNewKonto.PerformClick()
                Assert.Equal("", f.txtGebTag.Text & f.cboGeschl.Text)
                Type(f.txtNewBenutzer, "bernd")
                Answer("Optional können Sie jetzt", DialogResult.OK)
                f.btnSaveNewKonto.PerformClick()
            End Sub)
        Assert.Equal("""Bernd"",0,"""",""""", File.ReadAllText(Path.Combine(Konten, "Bernd.vrm")).Trim())
    End Sub
End Class
