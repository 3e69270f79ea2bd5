Imports System.Reflection
Imports MediDatEr.My

''' <summary>The user window frmAnlegen, the program's start form: create, rename, delete a user and
''' open the main window, each through the window's own controls.</summary>
Public Class UserTests
    Private Shared ReadOnly Konten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr", "Benutzer")

    ''' <summary>A fresh data folder and the start form, as the program starts.</summary>
    Friend Shared Function Start() As frmAnlegen
        FreshFolder("VR-MediDatEr")
        Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
        f.Show()
        Return f
    End Function

    ''' <summary>Creates user name with height 170, birthday 01.02.1980 and sex "weiblich".</summary>
    Friend Shared Sub CreateUser(f As frmAnlegen, name As String)
        If f.btnNewKonto.Visible Then
            Answer("Geben Sie einen Benutzer-Namen ein", DialogResult.OK)
            f.btnNewKonto.PerformClick()
        End If
        Type(f.txtNewBenutzer, name)
        Answer("Optional können Sie jetzt", DialogResult.OK)
        f.btnSaveNewKonto.PerformClick()
        Type(f.txtGroesse, "170") : Leave(f.txtGroesse)
        f.cboGeschl.SelectedIndex = 1
        f.cboGeschl.GetType().GetMethod("OnDropDownClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.cboGeschl, {EventArgs.Empty})
        Type(f.txtGebTag, "01.02.1980") : Leave(f.txtGebTag)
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
                Assert.Equal(CStr(ExactAge(#2/1/1980#)), f.txtAlter.Text)
                Assert.Equal("weiblich", f.cboGeschl.Text)
            End Sub)
        Assert.True(File.Exists(Path.Combine(Konten, "Anna.vrm")))
    End Sub

    ''' <summary>Start opens frmMediDatErf on Anna's empty tables; "Programm beenden" saves the
    ''' changed lab table and the window layout.</summary>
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
                m.TabControl1.SelectedIndex = 1
                m.tabLabor.Row = 3
                m.btnLabInsertZeile.PerformClick()
                m.tlbBeenden.PerformClick()
                Assert.True(m.IsDisposed)
            End Sub)
        Assert.True(File.Exists(Path.Combine(Konten, "AnnaLaborwerte.dat")))
        Assert.True(File.Exists(Path.Combine(Konten, "..", "FormInfo.dat")))
    End Sub

    ''' <summary>Anna with a saved lab table is renamed to Berta through frmUmbenennen: her files
    ''' follow, and Start opens Berta's data.</summary>
    <Fact>
    Public Sub RenameUser()
        Run(Sub()
                Dim f As frmAnlegen = Start()
                CreateUser(f, "Anna")
                f.btnStart.PerformClick()
                Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                m.TabControl1.SelectedIndex = 1
                m.tabLabor.Row = 3
                m.btnLabInsertZeile.PerformClick()
                Dim rows As Integer = m.tabLabor.Rows.Count
                m.mnuEnde.PerformClick()
                Application.DoEvents()
                f = MyProject.Forms.frmAnlegen
                f.Show()
                Answer("frmUmbenennen", Sub(d)
                                            Dim neu As TextBox = Find(Of TextBox)(d, "txtNeu")
                                            neu.Clear()
                                            Type(neu, "Berta")
                                            Find(Of Button)(d, "OK_Button").PerformClick()
                                        End Sub)
                f.btnUmbenennen.PerformClick()
                Assert.Equal("Berta.vrm", f.lstKto.Text)
                Assert.Equal("Berta", f.lblBenutzer.Text)
                f.btnStart.PerformClick()
                m = MyProject.Forms.frmMediDatErf
                Assert.EndsWith("Berta", m.Text)
                Assert.Equal(rows, m.tabLabor.Rows.Count)
            End Sub)
        Assert.Equal({"Berta.vrm", "BertaLaborwerte.dat"}, Directory.GetFiles(Konten).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
    End Sub
End Class
