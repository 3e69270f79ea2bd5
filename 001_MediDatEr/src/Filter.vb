''' <summary>
''' Date window and value range for the sugar table. Preset from abDate/bisDate (first and last
''' date) and nWert/abWert (lowest and highest value); OK sets VonDt/BisDt and nWert/abWert.
''' </summary>
Public Class Filter

    Private Sub Filter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without a preset (empty table) the dates are Date.MinValue, which the pickers refuse.
        dtpVon.Value = If(abDate < DateTimePicker.MinimumDateTime, Date.Today, abDate)
        dtpBis.Value = If(bisDate < DateTimePicker.MinimumDateTime, Date.Today, bisDate)
        txtVonWert.Text = nWert.ToString
        txtBisWert.Text = abWert.ToString
    End Sub

    Private Sub txtWert_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVonWert.KeyPress, txtBisWert.KeyPress
        ' A point is taken as the decimal comma, so "5.5" does not become 55.
        If e.KeyChar = "."c Then e.KeyChar = ","c
        Check_NumericKey(CType(sender, TextBox), e, True, False)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Not IsNumeric(txtVonWert.Text) Or Not IsNumeric(txtBisWert.Text) Then
            MessageBox.Show("Geben Sie für die Zuckerwerte Zahlen ein!", "Filter", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If dtpVon.Value.Date > dtpBis.Value.Date Or CDbl(txtVonWert.Text) > CDbl(txtBisWert.Text) Then
            MessageBox.Show("Der Von-Wert ist größer als der Bis-Wert!", "Filter", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        VonDt = dtpVon.Value.Date
        BisDt = dtpBis.Value.Date
        nWert = CDbl(txtVonWert.Text)
        abWert = CDbl(txtBisWert.Text)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
