''' <summary>
''' Opens over the area of frmMediDatErf by copying that form's Left, Top, Width and Height in the
''' Load handler. Three handlers, for key down, key press and mouse click, each close the form, so
''' any of these input events dismisses the window.
''' </summary>
Public Class frmHilfeMedikamente

    Private Sub frmHilfeMedikamente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call Me.Close()
    End Sub

    Private Sub frmHilfeMedikamente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Call Me.Close()
    End Sub

    Private Sub frmHilfeMedikamente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            .Left = frmMediDatErf.Left
            .Width = frmMediDatErf.Width
            .Height = frmMediDatErf.Height
            .Top = frmMediDatErf.Top
        End With
    End Sub

    Private Sub frmHilfeMedikamente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Call Me.Close()
    End Sub

End Class
