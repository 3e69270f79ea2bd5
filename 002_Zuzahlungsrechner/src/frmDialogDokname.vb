''' <summary>
''' Asks the name and date of a document that is added or renamed. OK sets DokName and DokDate
''' (dd.MM.yyyy) and returns DialogResult.OK; Cancel or closing returns DialogResult.Cancel.
''' The callers preset DokName with the file and then append "_" and the date themselves.
''' Compiled into both programs.
''' </summary>
Public Class frmDialogDokname

    Private Sub frmDialogDokname_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDokName.Text = IO.Path.GetFileNameWithoutExtension(DokName)
        dtpDokDate.Value = Date.Today
    End Sub

    Private Sub txtDokName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDokName.KeyPress
        ' The name becomes a file name.
        If "\/<>*?:;,|""".Contains(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtDokName.Text.Trim() = "" Then
            MessageBox.Show("Geben Sie einen Namen für das Dokument ein!", "Dokument", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDokName.Focus() : Exit Sub
        End If
        DokName = txtDokName.Text.Trim()
        DokDate = Format(dtpDokDate.Value, "dd.MM.yyyy")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
