''' <summary>
''' Displays a window that copies the Left, Top, Width and Height of the frmMediDatErf form when it
''' loads, so it sits over the same area of the screen. A key down, a key press or a mouse click on
''' the form closes it.
''' </summary>
Public Class frmHilfeBlutdruck

    Private Sub frmHilfeBlutdruck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call Me.Close()
    End Sub

    Private Sub frmHilfeBlutdruck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Call Me.Close()
    End Sub

    Private Sub frmHilfeBlutdruck_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Call Me.Close()
    End Sub

    Private Sub frmHilfeBlutdruck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            .Left = frmMediDatErf.Left
            .Width = frmMediDatErf.Width
            .Height = frmMediDatErf.Height
            .Top = frmMediDatErf.Top
        End With
    End Sub

End Class
