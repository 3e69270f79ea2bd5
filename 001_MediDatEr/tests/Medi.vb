Imports MediDatEr.My

''' <summary>Steps the tests of the main window take: start as the program does (frmAnlegen), create
''' a user, Start, and open a tab of frmMediDatErf.</summary>
Public Module Medi
    ''' <summary>Starts as the program does; with fresh, on an empty data folder with the new user
    ''' name, whose files before may write ahead of Start; then opens tab of the main window.</summary>
    Public Function Open(user As String, Optional tab As Integer = 0, Optional fresh As Boolean = True, Optional before As Action = Nothing) As frmMediDatErf
        ' A chart window of an earlier test may have moved the current folder into a data folder
        ' deleted since; the program reads bare file names and starts programs from there.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        If fresh Then FreshFolder("VR-MediDatEr")
        Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
        f.Show()
        If fresh Then
            Type(f.txtNewBenutzer, user)
            Answer("Optional können Sie jetzt", DialogResult.OK)
            f.btnSaveNewKonto.PerformClick()
        End If
        If before IsNot Nothing Then before()
        f.btnStart.PerformClick()
        Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
        m.TabControl1.SelectedIndex = tab
        Return m
    End Function

    ''' <summary>Ends the program through its button and starts it again for the same user and tab.</summary>
    Public Function Restart(m As frmMediDatErf) As frmMediDatErf
        Dim tab As Integer = m.TabControl1.SelectedIndex
        m.tlbBeenden.PerformClick()
        ' ProgrammBeenden ends with Application.Exit: its quit message would end the next modal
        ' window at once; DoEvents takes it here.
        Application.DoEvents()
        Return Open("", tab, False)
    End Function
End Module
