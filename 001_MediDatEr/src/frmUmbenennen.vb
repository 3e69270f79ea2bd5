''' <summary>
''' Asks frmAnlegen's rename for the new user name and hands it over in nameUmb. The files are
''' renamed by frmAnlegen itself.
''' </summary>
Public Class frmUmbenennen

    Private Sub frmUmbenennen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblAlt.Text = KontoName
        txtNeu.Text = KontoName
        txtNeu.SelectAll()
    End Sub

    Private Sub txtNeu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNeu.KeyPress
        ' The name becomes part of every data file name; the same characters as in frmAnlegen are
        ' blocked.
        If "\/<>*?:;,|".Contains(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtNeu.Text.Trim = "" Then
            MessageBox.Show("Das Feld [Neuer Benutzername] ist leer!" & vbCrLf & "Geben Sie einen Namen ein", "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNeu.Focus()
            Exit Sub
        End If
        ' Capitalised as frmAnlegen's name box writes it, so the files and the box keep one spelling.
        nameUmb = StrConv(txtNeu.Text.Trim, vbProperCase)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
