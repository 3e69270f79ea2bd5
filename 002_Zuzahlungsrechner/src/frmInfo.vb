''' <summary>
''' Program info (name and version from My.Application.Info), shown with ShowDialog; OK closes it.
''' Compiled into both programs.
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Info " & My.Application.Info.ProductName
        lblProgramm.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

End Class
