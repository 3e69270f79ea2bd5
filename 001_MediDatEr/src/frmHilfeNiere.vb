''' <summary>
''' The Load handler places this form at the left and top of frmMediDatErf and gives it that form's
''' width and height. A key down, key press or mouse click on the form then closes it, since each of
''' these three handlers calls Close.
''' </summary>
Public Class frmHilfeNiere

    Private Sub frmHilfeNiere_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call Me.Close()
    End Sub

    Private Sub frmHilfeNiere_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Call Me.Close()
    End Sub

    Private Sub frmHilfeNiere_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            .Left = frmMediDatErf.Left
            .Width = frmMediDatErf.Width
            .Height = frmMediDatErf.Height
            .Top = frmMediDatErf.Top
        End With
    End Sub

    Private Sub frmHilfeNiere_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Call Me.Close()
    End Sub

End Class
