''' <summary>
''' Asked before a chart of more than 40 values: thin the values to about 40 points (Ausw = True)
''' or take them all (Ausw = False). Cancel draws no chart.
''' </summary>
Public Class Dialog2

    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblText.Text = "Es sind " & Anz & " Messwerte ausgewählt." & vbCrLf & "Mehr als 40 Werte machen das Diagramm unübersichtlich."
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Ausw = optAusw.Checked
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
