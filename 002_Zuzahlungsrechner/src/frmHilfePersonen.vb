' Help overlay that takes frmZuz's position and size when it loads and closes on any key press or
' mouse click.
Option Strict On
Option Explicit On
Public Class frmHilfePersonen

    Private Sub frmHilfePersonen_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub frmHilfePersonen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Me.Close()
    End Sub
    Private Sub frmHilfePersonen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Copying all four bounds lays the help exactly over frmZuz.
        Me.Left = frmZuz.Left
        Me.Width = frmZuz.Width
        Me.Height = frmZuz.Height
        Me.Top = frmZuz.Top
    End Sub
    Private Sub frmHilfePersonen_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        Me.Close()
    End Sub
End Class
