''' <summary>
''' Imports blood pressure values from a CSV file into frmMediDatErf.tabBlutdruck (columns 1 Nr,
''' 2 Datum, 3 oben, 4 unten, 5 Puls, 6 Gewicht, 7 Tageszeit, 8 Anmerkung) and sets impDat when
''' rows were added; the caller sorts and saves. The DEMO limit of btnBlutdrWerte_Click applies.
''' </summary>
Public Class frmImportKunden

    Private Sub btnDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatei.Click
        Using dlg As New OpenFileDialog
            dlg.Title = "CSV-Datei mit Blutdruckwerten auswählen"
            dlg.Filter = "CSV-Dateien (*.csv;*.txt)|*.csv;*.txt|Alle Dateien (*.*)|*.*"
            dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then txtDatei.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim zeilen() As String
        Dim f() As String
        Dim R, anz, fehler As Integer

        If Not My.Computer.FileSystem.FileExists(txtDatei.Text) Then
            MessageBox.Show("Wählen Sie zuerst eine vorhandene Datei aus!", "Blutdruckwerte importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            zeilen = IO.File.ReadAllLines(txtDatei.Text, System.Text.Encoding.Default)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Datei " & txtDatei.Text & " " & ex.Message, "Blutdruckwerte importieren", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        With frmMediDatErf.tabBlutdruck
            For Each zeile As String In zeilen
                f = zeile.Split(New Char() {";"c, ControlChars.Tab})
                ' Lines without date, upper and lower value (e.g. a header) are passed over.
                If f.Length < 3 OrElse Not IsDate(f(0).Trim) OrElse Not IsNumeric(f(1)) OrElse Not IsNumeric(f(2)) Then
                    If zeile.Trim <> "" Then fehler += 1
                    Continue For
                End If
                ' Same limit as btnBlutdrWerte_Click: rows 2 to 6, five values.
                If .Rows.Count > 6 Then
                    MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", "Einschränkung DEMO - Version", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                                MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, _
                                                False)
                    frmInfo.ShowDialog()
                    Exit For
                End If
                ' As in btnBlutdrWerte_Click an empty last row (upper value 0) is used again.
                If .Rows.Count = 2 OrElse Val(.GetData(.Rows.Count - 1, 3) & "") <> 0 Then .Rows.Count += 1
                R = .Rows.Count - 1
                .SetData(R, 1, R)
                .SetData(R, 2, CDate(f(0).Trim))
                .SetData(R, 3, f(1).Trim)
                .SetData(R, 4, f(2).Trim)
                .SetData(R, 5, If(f.Length > 3 AndAlso IsNumeric(f(3)), f(3).Trim, "0"))
                .SetData(R, 6, If(f.Length > 4 AndAlso IsNumeric(f(4)), CDbl(f(4)), 0.0#))
                .SetData(R, 7, If(f.Length > 5, f(5).Trim, ""))
                .SetData(R, 8, If(f.Length > 6, f(6).Trim, ""))
                anz += 1
            Next
        End With

        impDat = anz > 0
        MessageBox.Show(anz & " Messwerte übernommen." & If(fehler > 0, vbCrLf & fehler & " Zeilen ohne gültiges Datum oder Werte übergangen.", ""), _
                        "Blutdruckwerte importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
