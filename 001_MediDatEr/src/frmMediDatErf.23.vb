' Filters, summarises and edits a blood-sugar grid (tabZucker) and computes a daily calorie
' estimate from weight and age. Each filter handler first writes pending edits through
' SaveTabZucker when SaveTabZ is set. It then shows or hides grid rows and recomputes the average,
' minimum, maximum and count text boxes from column 3 over visible rows only. The filter handlers
' enable and colour btnZuckAlle green. Weight and age boxes restrict keystrokes, move focus along
' weight → age → optFrau on Enter, and recompute txtKcal while typing.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 shows every row; any other index is used directly as the month number, so index 3
    ''' keeps only rows dated March of the current year.
    ''' </summary>
    Private Sub cboFilterMoZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilterMoZ.SelectedIndexChanged
        ' Filter auf einen Monat im aktuellen Jahr
        If SaveTabZ = True Then
            SaveTabZucker()
            SaveTabZ = False
        End If
        ' Every path ends in DurchschnZucker, so the statistics always match the rows left
        ' visible.
        If cboFilterMoZ.SelectedIndex = 0 Then
            With tabZucker
                .Redraw = False
                If .Rows.Count > 1 Then
                    'It's necessary to set Rows.Visible to True for all rows, because the rows might already be hidden.
                    For i As Integer = 1 To .Rows.Count - 1
                        .Rows(i).Visible = True
                    Next
                End If
                .Redraw = True
            End With
        Else
            Dim nTag As Integer
            AuswMo = cboFilterMoZ.SelectedIndex
            ' Datum starts as today and is only overwritten when column 1 holds a date, so a row
            ' without a date is judged by the previous row's date (or today's for row 1).
            Dim Datum As Date = Nothing
            Datum = Date.Now
            Datum = Datum.ToShortDateString
            Dim nJ As Integer = System.DateTime.Today.Year
            With tabZucker
                If .Rows.Count > 1 Then
                    .Redraw = False
                    For nTag = 1 To .Rows.Count - 1
                        If IsDate(tabZucker.GetData(nTag, 1)) = True Then
                            Datum = CDate(tabZucker.GetData(nTag, 1))
                        End If
                        If Datum.Month = AuswMo And Datum.Year = nJ Then
                            .Rows(nTag).Visible = True
                        Else
                            .Rows(nTag).Visible = False
                        End If
                    Next nTag
                    .Redraw = True
                End If
            End With
            btnZuckAlle.Enabled = True
            btnZuckAlle.BackColor = Color.LightGreen
        End If
        DurchschnZucker()
    End Sub

    ''' <summary>
    ''' Key filter for numeric text boxes: digits, backspace and Enter pass; a minus sign passes
    ''' only at the start or when the whole text is selected; a period is turned into a comma and a
    ''' second comma is refused.
    ''' </summary>
    Public Sub Check_NumericKey(ByVal sender As TextBox, ByVal e As KeyPressEventArgs, Optional ByVal bAllowDecimal As Boolean = True, Optional ByVal bAllowNegative As Boolean = True)
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, Keys.Enter

            Case 45
                e.Handled = True
                If bAllowNegative = True Then
                    If sender.SelectionStart = 0 OrElse sender.SelectionLength = sender.TextLength Then
                        e.Handled = False
                    End If
                End If

            Case 46, 44
                If bAllowDecimal Then
                    If e.KeyChar = "." Then e.KeyChar = ","
                    If sender.Text.Contains(",") Then e.Handled = True
                Else
                    e.Handled = True
                End If

            Case Else
                e.Handled = True

        End Select
    End Sub

    Private Sub btnFilterDate_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterDate.Click
        ' Filter auf ein Zeitfenster
        Dim grid As C1FlexGrid
        Dim FilterForm As Filter
        Dim nBisZeile As Integer
        Dim s As String
        Dim t As String
        Dim Datum As Date
        If SaveTabZ = True Then
            SaveTabZucker()
            SaveTabZ = False
        End If
        ' Start date comes from the grid's current row, not necessarily row 1; end date from the
        ' last row; nWert and abWert get the minimum and maximum of column 3.
        nBisZeile = tabZucker.Rows.Count - 1
        grid = tabZucker
        If grid.Rows.Count > 1 Then
            s = grid.GetData(grid.Row, 1).ToString  ' Datum der oberen Zeile im Menü eintragen
            abDate = Date.Parse(s)
            t = grid.GetData(grid.Rows.Count - 1, 1).ToString ' Datum der letzten Zeile im Menü eintragen
            bisDate = Date.Parse(t)
            nWert = grid.Aggregate(AggregateEnum.Min, 1, 3, nBisZeile, 3)
            abWert = grid.Aggregate(AggregateEnum.Max, 1, 3, nBisZeile, 3)
        End If
        FilterForm = New Filter

        FilterForm.ShowDialog()
        ' Cancel leaves all rows as they were.
        If FilterForm.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Try
            grid = tabZucker
            If grid.Rows.Count > 1 Then
                grid.Redraw = False
                ' A row stays visible only if column 1 is a date within VonDt..BisDt and column 3
                ' lies within nWert..abWert. These are shared values not set in this method after
                ' the dialog closes.
                For nTag As Integer = 1 To nBisZeile
                    If Not IsDate(grid.GetData(nTag, 1)) Then
                        grid.Rows(nTag).Visible = False
                        Continue For
                    End If
                    Datum = CDate(grid.GetData(nTag, 1))
                    If (Datum >= VonDt) And (Datum <= BisDt) Then
                        If grid.GetData(nTag, 3) >= nWert And grid.GetData(nTag, 3) <= abWert Then
                            grid.Rows(nTag).Visible = True
                        Else
                            grid.Rows(nTag).Visible = False
                        End If
                    Else
                        grid.Rows(nTag).Visible = False
                    End If
                Next nTag
                grid.Redraw = True
            End If

            ' Statistics need at least two data rows (Count > 2 including the header). Int
            ' truncates, so an average of 123.9 shows as 123.
            If grid.Rows.Count > 2 Then
                txtDurchschnZuck.Text = Int(grid.Aggregate(AggregateEnum.Average, 1, 3, grid.Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtMinZuck.Text = Int(grid.Aggregate(AggregateEnum.Min, 1, 3, grid.Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtMaxZuck.Text = Int(grid.Aggregate(AggregateEnum.Max, 1, 3, grid.Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtAnzZuck.Text = grid.Aggregate(AggregateEnum.Count, 1, 3, grid.Rows.Count - 1, 3, AggregateFlags.ExcludeHidden).ToString
            End If
        Catch ex As Exception

        End Try


        btnZuckAlle.Enabled = True
        btnZuckAlle.BackColor = Color.LightGreen

    End Sub

    ''' <summary>
    ''' Computes statistics over visible rows while ignoring zero readings. Visible rows with 0 in
    ''' column 3 are hidden temporarily and recorded in Versteckt. Example: rows 1–5 visible with
    ''' row 3 = 0; the average is taken over four rows, then row 3 is shown again.
    ''' </summary>
    Private Sub DurchschnZucker()
        Dim n As Integer
        Dim Del As Boolean = False
        Dim Versteckt As New System.Collections.Generic.List(Of Integer)
        With tabZucker
            .Redraw = False
            ' Aus Durchschnittsberechnung Zeilen rausnehmen, wo keine Werte sind
            For n = .Rows.Fixed To .Rows.Count - 1
                ' Only rows that are still visible are collected, so rows already hidden by a
                ' filter are not later restored by mistake.
                If .GetData(n, 3) = 0 AndAlso .Rows(n).Visible Then
                    .Rows(n).Visible = False
                    Versteckt.Add(n)
                    Del = True
                End If
            Next n
            .Redraw = True
            If .Rows.Count > 2 Then
                txtDurchschnZuck.Text = Int(.Aggregate(AggregateEnum.Average, 1, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtMinZuck.Text = Int(.Aggregate(AggregateEnum.Min, 1, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtMaxZuck.Text = Int(.Aggregate(AggregateEnum.Max, 1, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
                txtAnzZuck.Text = (.Aggregate(AggregateEnum.Count, 1, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)).ToString
            End If
            ' Only the zero rows hidden here are made visible again; rows hidden by the filter
            ' that ran before stay hidden.
            If Del = True Then
                With tabZucker
                    .Redraw = False
                    For Each n In Versteckt
                        .Rows(n).Visible = True
                    Next n
                    .Redraw = True
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows only rows whose note column 7 matches the combo text, ignoring case.
    ''' </summary>
    Private Sub cboAnmZucker_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAnmZucker.SelectedIndexChanged
        ' User-Menü fuer Anmerkung - entsprechende Zeilen anzeigen
        Dim n As Integer
        Dim s As String = ""
        With tabZucker
            'Set Redraw false for faster execution
            .Redraw = False
            For n = 1 To .Rows.Count - 1
                ' Empty note cells are written back as "" in the grid data itself, so the string
                ' comparison below never meets Nothing.
                If .GetData(n, 7) = Nothing Then   ' Eintrag Nothing durch "" ersetzen
                    .SetData(n, 7, "")
                End If
                s = .GetData(n, 7)
                If s.ToUpper = cboAnmZucker.Text.ToUpper Then
                    .Rows(n).Visible = True
                Else
                    .Rows(n).Visible = False
                End If
            Next n
            .Redraw = True
        End With
        btnZuckAlle.Enabled = True
        btnZuckAlle.BackColor = Color.LightGreen
        DurchschnZucker()
    End Sub

    ''' <summary>
    ''' InsBE drives columns 4–6 and the bolus, basal and BE labels and boxes together. As a
    ''' MouseClick handler, it runs only for mouse toggles; keyboard toggling of the box does not
    ''' run it.
    ''' </summary>
    Private Sub chkShowInsulin_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles chkShowInsulin.MouseClick
        ' Insulin ein- oder ausblenden
        InsBE = chkShowInsulin.Checked
        With tabZucker
            If InsBE = True Then
                .Cols(4).Visible = True
                .Cols(5).Visible = True
                .Cols(6).Visible = True
                lblBolus.Visible = True
                lblBasal.Visible = True
                lblBE.Visible = True
                txtBolus.Visible = True
                txtBasal.Visible = True
                txtBE.Visible = True
            Else
                .Cols(4).Visible = False
                .Cols(5).Visible = False
                .Cols(6).Visible = False
                lblBolus.Visible = False
                lblBasal.Visible = False
                lblBE.Visible = False
                txtBolus.Visible = False
                txtBasal.Visible = False
                txtBE.Visible = False
            End If
            ' Resizes columns 1 to 6 with 22 pixels of extra space after visibility changes.
            .AutoSizeCols(1, 6, 22)
        End With
        ' SaveOptionen is called only after InsBE has been updated.
        SaveOptionen()
    End Sub

    ''' <summary>
    ''' Recalculates on every key release once the text is numeric and not "0"; non-numeric text is
    ''' ignored until LostFocus corrects it.
    ''' </summary>
    Private Sub txtGewKg_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtGewKg.KeyUp
        If Not IsNumeric(txtGewKg.Text) Then
        ElseIf txtGewKg.Text = "0" Then
            Exit Sub
        Else
            BerechneKcal()
        End If
    End Sub

    Private Sub txtGewKg_LostFocus(sender As Object, e As EventArgs) Handles txtGewKg.LostFocus
        ' Empty text is not numeric, so leaving the box empty also triggers the message and resets
        ' it to "0".
        If Not IsNumeric(txtGewKg.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGewKg.Text = "0"
            Exit Sub
        End If
        If txtGewKg.Text = "" Or txtGewKg.Text = Nothing Then
            txtGewKg.Text = "0"
        End If
        If Not IsNumeric(txtGewKg.Text) Then
            txtGewKg.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Selecting all text on entry lets the next keystroke replace the whole value.
    ''' </summary>
    Private Sub txtGewKg_GotFocus(sender As Object, e As EventArgs) Handles txtGewKg.GotFocus
        txtGewKg.SelectionStart = 0
        txtGewKg.SelectionLength = txtGewKg.TextLength
    End Sub

    ''' <summary>
    ''' SuppressKeyPress stops the Enter character reaching KeyPress; focus then moves on to the age
    ''' box.
    ''' </summary>
    Private Sub txtGewKg_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGewKg.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            e.SuppressKeyPress = True
            txtAlter.Focus()
        End If
    End Sub

    Private Sub txtGewKg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGewKg.KeyPress
        ' The period is converted to a comma before the Select, so a decimal point always arrives
        ' as a comma.
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ","c

        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 45, 44, 46
                ' allow only digits, decimal point, comma, backspace, minus
            Case Else
                e.Handled = True ' swallow this keystroke!
        End Select
    End Sub

    ''' <summary>
    ''' Same live recalculation as for weight: runs while the age is numeric and not "0".
    ''' </summary>
    Private Sub txtAlter_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtAlter.KeyUp
        If Not IsNumeric(txtAlter.Text) Then
        ElseIf txtAlter.Text = "0" Then
            Exit Sub
        Else
            BerechneKcal()
        End If
    End Sub

    Private Sub txtAlter_LostFocus(sender As Object, e As EventArgs) Handles txtAlter.LostFocus
        If Not IsNumeric(txtAlter.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtAlter.Text = "0"
            Exit Sub
        End If
        If txtAlter.Text = "" Or txtAlter.Text = Nothing Then
            txtAlter.Text = "0"
        End If
        If Not IsNumeric(txtAlter.Text) Then
            txtAlter.Text = "0"
        End If
    End Sub

    Private Sub txtAlter_GotFocus(sender As Object, e As EventArgs) Handles txtAlter.GotFocus
        txtAlter.SelectionStart = 0
        txtAlter.SelectionLength = txtAlter.TextLength
    End Sub

    ''' <summary>
    ''' Enter ends the input chain by moving focus to the sex option.
    ''' </summary>
    Private Sub txtAlter_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAlter.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            e.SuppressKeyPress = True
            optFrau.Focus()
        End If
    End Sub

    Private Sub txtAlter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAlter.KeyPress
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ","c

        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 45, 44, 46
                ' allow only digits, decimal point, comma, backspace, minus
            Case Else
                e.Handled = True ' swallow this keystroke!
        End Select
    End Sub

    ''' <summary>
    ''' Estimate = 11.2·kg − 3.47·age + 770 when optFrau is checked, otherwise + 1100. Example: 70
    ''' kg, 40 years, male gives 784 − 138.8 + 1100 = 1745.2, shown as 1745; female gives 1415.
    ''' </summary>
    Private Sub BerechneKcal()
        Dim nMan, nKcal As Double
        ' The text values are converted to numbers implicitly here; nothing is written unless both
        ' weight and age are above zero, so txtKcal keeps its previous value.
        If txtGewKg.Text > 0 And txtAlter.Text > 0 Then
            If optFrau.Checked = True Then
                nMan = (11.2 * txtGewKg.Text - 3.47 * txtAlter.Text + 770)
            Else
                nMan = (11.2 * txtGewKg.Text - 3.47 * txtAlter.Text + 1100)
            End If
            nKcal = nMan
            ' runden auf ganze Zahlen
            txtKcal.Text = Math.Round(nKcal).ToString
        End If
    End Sub

    ''' <summary>
    ''' This method has no Handles clause, so it runs only if wired up elsewhere.
    ''' </summary>
    Private Sub optMann_Click(sender As System.Object, e As System.EventArgs)
        BerechneKcal()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when optFrau gains and when it loses its check, so changing the
    ''' sex option in either direction recalculates.
    ''' </summary>
    Private Sub optFrau_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optFrau.CheckedChanged
        BerechneKcal()
    End Sub

    ''' <summary>
    ''' Computes statistics for the selected rows only: all data rows are hidden, the selected ones
    ''' are shown, and DurchschnZucker runs. Every row is then made visible again, so the text boxes
    ''' describe the selection while the grid shows everything.
    ''' </summary>
    Private Sub btnAnzAusw_Click(sender As System.Object, e As System.EventArgs) Handles btnAnzAusw.Click
        Dim n As Integer
        With tabZucker
            'Set Redraw to false for faster execution
            .Redraw = False
            For n = .Rows.Fixed To .Rows.Count - 1
                .Rows(n).Visible = False
            Next n
            .Redraw = True
            For Each r As Row In .Rows.Selected
                r.Visible = True
            Next r
            DurchschnZucker()

            For n = .Rows.Fixed To .Rows.Count - 1
                .Rows(n).Visible = True
            Next n
            .Redraw = True
        End With
    End Sub

    Private Sub btnEditZucker_Click(sender As System.Object, e As System.EventArgs) Handles btnEditZucker.Click
        ' With no data row there is nothing to edit.
        With tabZucker
            If .Rows.Count < 2 Then
                Exit Sub
            End If
            ' The button caption holds the edit state, so the two caption strings must stay
            ' identical here and in the assignments below.
            If btnEditZucker.Text = "Tabelle editieren" Then
                btnEditZucker.Text = "Tabelle sperren"
                btnEditZucker.BackColor = Color.AntiqueWhite
                ' Edit mode unlocks columns 3–7 and switches to single-cell selection; tabEdZu
                ' records the mode.
                .Cols(3).AllowEditing = True
                .Cols(4).AllowEditing = True
                .Cols(5).AllowEditing = True
                .Cols(6).AllowEditing = True
                .Cols(7).AllowEditing = True
                .SelectionMode = SelectionModeEnum.Cell
                tabEdZu = True
            Else
                btnEditZucker.Text = "Tabelle editieren"
                btnEditZucker.BackColor = Color.LightGoldenrodYellow
                .Cols(3).AllowEditing = False
                .Cols(4).AllowEditing = False
                .Cols(5).AllowEditing = False
                .Cols(6).AllowEditing = False
                .Cols(7).AllowEditing = False
                ' Locking returns to ListBox row selection, which btnAnzAusw uses through
                ' Rows.Selected.
                .SelectionMode = SelectionModeEnum.ListBox
                tabEdZu = False
            End If
        End With
    End Sub

    Private Sub mnuGewicht_Click(sender As System.Object, e As System.EventArgs) Handles mnuGewicht.Click
        ' The dialog is kept in the shared gewForm field and shown modally.
        gewForm = New frmGewicht
        gewForm.ShowDialog()
    End Sub

    Private Sub tlbBmi_Click(sender As System.Object, e As System.EventArgs) Handles tlbBmi.Click
        LadeFormBmi()
    End Sub

    Private Sub LadeFormBmi()
        ' DuGe becomes the truncated average of column 6 in tabBlutdruck from row 2 to the last
        ' row. Row 1 is left out of the range. With two rows or fewer, DuGe keeps whatever value
        ' it already had before the BMI form opens.
        If tabBlutdruck.Rows.Count > 2 Then
            DuGe = CInt(Int(tabBlutdruck.Aggregate(AggregateEnum.Average, 2, 6, tabBlutdruck.Rows.Count - 1, 6)))
        End If
        Dim bmiForm As New frmBMI
        bmiForm.ShowDialog()
    End Sub

End Class
