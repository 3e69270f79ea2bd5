''' <summary>
''' When loaded, the form takes the position and size of frmMediDatErf, so the two share the same
''' bounds. It stays open until a key down, key press or mouse click event reaches this form, and
''' each of these handlers closes it.
''' </summary>
Public Class frmHilfeLabor

    Private Sub frmHilfeLabor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call Me.Close()
    End Sub

    Private Sub frmHilfeLabor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Call Me.Close()
    End Sub

    Private Sub frmHilfeLabor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Call Me.Close()
    End Sub

    Private Sub frmHilfeLabor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            .Left = frmMediDatErf.Left
            .Width = frmMediDatErf.Width
            .Height = frmMediDatErf.Height
            .Top = frmMediDatErf.Top
        End With
    End Sub

End Class
