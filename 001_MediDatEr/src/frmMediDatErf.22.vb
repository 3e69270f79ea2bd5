' Event handlers for the form's HbA1c and blood-sugar tabs, working on the C1FlexGrid grids
' tabDiabetes, tabZucker and tabZuckDiagr and on flags shared through GlobalModGiro. The selection
' buttons hide unselected rows of tabDiabetes and set onlyAusw. The chart and print handlers then
' take averages over all rows and over the still-selected rows, and pass them on through
' GlobalModGiro. The chart handler copies the shown rows into tabZuckDiagr, thinning them to 40
' when there are more, and then opens frmDiagrZucker. The other handlers delete selected rows
' after confirmation and save, convert HbA1c between percent and mmol/mol as keys are released,
' and filter the sugar grid to its last 7 or 14 rows.
Imports C1.Win.C1FlexGrid                 'import the C1FlexGrid objects default namespace
Imports System.Environment
Imports System.Data.OleDb
Imports C1.Win.C1Chart

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region "Tab Diabetes"

    ''' <summary>
    ''' Builds the chart data in tabZuckDiagr from the rows of tabDiabetes that are currently
    ''' visible, then shows the chart form modally. Column 2 of tabDiabetes holds the HbA1c values
    ''' that are aggregated.
    ''' </summary>
    Private Sub tlbDiagrHbA1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbDiagrHbA1c.Click
        ' A count below 2 means only the header row exists, so there is nothing to chart.
        If tabDiabetes.Rows.Count < 2 Then Exit Sub
        ' Clears the chart rows from the previous run down to the header, so new rows are appended
        ' starting at row 1.
        tabZuckDiagr.Rows.Count = 1
        Dim r As Integer = 0 : Dim i As Integer = 0
        Dim x As C1.Win.C1FlexGrid.C1FlexGrid
        GlobalModGiro.Anz = 0
        x = tabDiabetes
        x.Redraw = False
        ' Hidden rows, left by the selection buttons, are not counted. Anz therefore decides below
        ' whether thinning is offered.
        For r = 1 To x.Rows.Count - 1
            If x.Rows(r).Visible = True Then GlobalModGiro.Anz += 1
        Next r
        x.Redraw = True
        ' minU is stored 2 below the smallest value; for example, a minimum of 5.8 gives 3.8.
        GlobalModGiro.minU = x.Aggregate(AggregateEnum.Min, 1, 2, x.Rows.Count - 1, 2, AggregateFlags.None) - 2
        GlobalModGiro.duU = x.Aggregate(AggregateEnum.Average, 1, 2, x.Rows.Count - 1, 2, AggregateFlags.None)
        If GlobalModGiro.onlyAusw = True Then
            ' The Selection flag averages only the rows still selected. btnSelectedDiab_Click
            ' hides the other rows but leaves the selection in place, so this reflects the chosen
            ' rows.
            GlobalModGiro.duUAusw = x.Aggregate(AggregateEnum.Average, 1, 2, x.Rows.Count - 1, 2, AggregateFlags.Selection)
        Else
            GlobalModGiro.duUAusw = 0
        End If
        x = Nothing
        Dim z As Integer = 0
        Dim y As Integer = 0
        x = tabZuckDiagr
        ' The dialog is offered only above 40 shown points; with 40 or fewer, every shown row is
        ' copied.
        If GlobalModGiro.Anz > 40 Then
            '  warning !!!!!!!
            Dim Res As New Dialog2
            Res.ShowDialog()
            If Res.DialogResult = DialogResult.Cancel Then
                Exit Sub
            Else
                ' Ausw picks between thinning to 40 points and copying every shown row.
                If GlobalModGiro.Ausw = True Then
                    Dim k As Integer = 0
                    ' Thinned to 40 points spread evenly over all shown rows: the k-th shown row
                    ' is taken when (k - 1) * 39 Mod (Anz - 1) < 39, true for the first, the last
                    ' and 38 between.
                    x.Redraw = False
                    For i = 1 To tabDiabetes.Rows.Count - 1
                        If tabDiabetes.Rows(i).Visible = True Then k += 1
                        ' Example: with Anz = 79, the divisor is 78. For k = 1 the remainder is 0
                        ' (taken), for k = 2 it is 39 (skipped) and for k = 3 it is 78 Mod 78 = 0
                        ' (taken). Every other row is kept, giving 40 rows. Anz is above 40 here,
                        ' so the divisor is never zero.
                        If tabDiabetes.Rows(i).Visible = True And ((k - 1) * 39) Mod (GlobalModGiro.Anz - 1) < 39 Then
                            x.Rows.Count = x.Rows.Count + 1
                            z = x.Rows.Count - 1
                            ' The date-like column 1 stays in column 1, but the value from column
                            ' 2 goes into column 3 of the chart grid.
                            x.SetData(z, 1, tabDiabetes.GetData(i, 1))
                            x.SetData(z, 3, tabDiabetes.GetData(i, 2))
                            ' Stops after 40 data rows (41 counting the header), capping the
                            ' result even if the modulo test would take more rows.
                            If tabZuckDiagr.Rows.Count > 40 Then Exit For
                        End If
                    Next i
                    x.Redraw = True
                Else ' weiter
                    x.Redraw = False
                    Dim k As Integer = 1
                    For i = 1 To tabDiabetes.Rows.Count - 1
                        If tabDiabetes.Rows(i).Visible = True Then
                            x.Rows.Count = x.Rows.Count + 1
                            z = x.Rows.Count - 1
                            x.SetData(z, 1, tabDiabetes.GetData(i, 1))
                            x.SetData(z, 3, tabDiabetes.GetData(i, 2))
                        End If
                    Next i
                    x.Redraw = True
                End If
            End If
        Else ' weiter
            x.Redraw = False
            Dim k As Integer = 1
            For i = 1 To tabDiabetes.Rows.Count - 1
                If tabDiabetes.Rows(i).Visible = True Then
                    x.Rows.Count = x.Rows.Count + 1
                    z = x.Rows.Count - 1
                    x.SetData(z, 1, tabDiabetes.GetData(i, 1))
                    x.SetData(z, 3, tabDiabetes.GetData(i, 2))
                End If
            Next i
            x.Redraw = True
        End If

        ' z hat anzahl aller werte für Hba1c
        x = Nothing
        ' Number of points actually copied, excluding the header row.
        GlobalModGiro.AnzMessw = tabZuckDiagr.Rows.Count - 1
        ' Diagramm Daten vorbereiten
        GlobalModGiro.diagrDiab = True
        Dim ZDiag As New frmDiagrZucker
        ZDiag.ShowDialog()
        ZDiag.Close()
        GlobalModGiro.diagrDiab = False

    End Sub

    ''' <summary>
    ''' Prints tabDiabetes with a title holding the overall HbA1c average, plus the selection
    ''' average when onlyAusw is set. It temporarily restyles the grid for paper and restores the
    ''' colours, border and column 0 afterwards, whether or not printing is cancelled.
    ''' </summary>
    Private Sub tlbPrintDiab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPrintDiab.Click

        Dim x As C1.Win.C1FlexGrid.C1FlexGrid
        Dim sTitle As String = ""
        Dim ubr As Double

        x = Me.tabDiabetes

        x.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.None
        x.Styles.Alternate.BackColor = Color.White
        If GlobalModGiro.onlyAusw = True Then
            ' The CDec then CDbl round trip turns the grid's aggregate into a plain Double for the
            ' title.
            GlobalModGiro.duUAusw = CDbl(CDec(x.Aggregate(AggregateEnum.Average, 1, 2, x.Rows.Count - 1, 2, AggregateFlags.Selection)))
        Else
            GlobalModGiro.duUAusw = 0
        End If
        ubr = CDbl(CDec(x.Aggregate(AggregateEnum.Average, 1, 2, x.Rows.Count - 1, 2, AggregateFlags.None)))
        ' Format "Standard" yields two decimals, and assigning the string back to a Double drops
        ' trailing zeros. For example, 6.456 becomes 6.46 and 6.5 becomes "6.50" and then 6.5.
        ubr = Format(ubr, "Standard")
        ' A selection average of exactly 0 is treated the same as no selection, so the short title
        ' is used.
        If GlobalModGiro.duUAusw = 0 Then
            sTitle = GlobalModGiro.KontoName & ":   Durchschnittswert HbA1c: " & CStr(ubr)
        Else
            sTitle = GlobalModGiro.KontoName & ":   Durchschnittswert HbA1c alle: " & CStr(ubr) & "    Durchschnittswert nur Auswahl : " & CStr(GlobalModGiro.duUAusw)
        End If

        Dim sHBand As String = System.DateTime.Now.ToLongDateString()
        x.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        If GlobalModGiro.SwBlutdr = True Then
            x.Styles.Frozen.BackColor = Color.White
            x.Styles.Fixed.BackColor = Color.White
            x.Styles.Alternate.BackColor = Color.White
        End If
        x.Cols(0).Visible = False
        ' Fits columns 1 to 3 to their contents with 22 extra pixels, so their total width can be
        ' measured next.
        x.AutoSizeCols(1, 3, 22)
        Dim c As C1.Win.C1FlexGrid.Column
        Dim tw As Integer = 0
        Dim i As Integer = 0
        For i = 1 To 3
            tw += x.Cols(i).Width
        Next i

        ' Column 4 takes the rest of a 700-pixel width, capped at 350. For example, tw = 450 gives
        ' 250 and tw = 200 gives 350.
        x.Cols(4).Width = 700 - tw
        If x.Cols(4).Width > 350 Then x.Cols(4).Width = 350

        x = Nothing
        Dim doc As Printing.PrintDocument = tabDiabetes.PrintParameters.PrintDocument
        ' On cancel, the screen styling changed above is put back before leaving, because
        ' PrintGrid is not reached.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            With tabDiabetes
                If GlobalModGiro.SwBlutdr = True Then
                    .Styles.Alternate.BackColor = Color.FromArgb(GlobalModGiro.fr, GlobalModGiro.fg, GlobalModGiro.fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = GlobalModGiro.Border
                .Cols(0).Visible = True
            End With
            Exit Sub
        Else
            ' Passes the printer chosen in PrintDialog1 to the grid's own print document.
            doc.PrinterSettings = PrintDialog1.PrinterSettings
            With doc.DefaultPageSettings
                .Landscape = False
                ' PrintDocument margins are in hundredths of an inch: 1.5 inches on the left and 2
                ' inches at top and bottom.
                .Margins.Left = 150
                .Margins.Top = 200
                .Margins.Bottom = 200
            End With
            With tabDiabetes 'tabDiabetes
                .PrintParameters.FooterFont = New Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Regular)
                .PrintParameters.PrintPreviewDialog.Width = Me.Width
                .PrintParameters.PrintPreviewDialog.Height = Me.Height
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1

                ' Shows the preview and the print dialog. In the footer, the tab separates the
                ' date from the page text, and {0} and {1} are filled with the page number and
                ' page count.
                .PrintGrid("Zuckerwerte", C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog + C1.Win.C1FlexGrid.PrintGridFlags.ShowPrintDialog, sTitle, sHBand & vbTab & "Seite {0} von {1}")
                ' Restores the screen appearance after printing, mirroring the cancel branch.
                If GlobalModGiro.SwBlutdr = True Then
                    .Styles.Alternate.BackColor = Color.FromArgb(GlobalModGiro.fr, GlobalModGiro.fg, GlobalModGiro.fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = GlobalModGiro.Border
                Me.tabDiabetes.Cols(0).Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Narrows tabDiabetes to the selected rows by hiding every data row and showing the selected
    ''' ones again. Afterwards only btnAlleDiab stays enabled.
    ''' </summary>
    Private Sub btnSelectedDiab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectedDiab.Click
        ' set selected Values to visible 

        tabZuckDiagr.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        ' alle Zeilen ausblenden
        With tabDiabetes
            Dim r As C1.Win.C1FlexGrid.Row
            Dim y As Integer = 0
            .Redraw = False
            ' Starts at Rows.Fixed so header rows are never hidden.
            For y = .Rows.Fixed To .Rows.Count - 1
                .Rows(y).Visible = False
            Next y
            .Redraw = True
            .Redraw = False
            ' Rows stay selected after this, which the Selection aggregates in the chart and print
            ' handlers depend on.
            For Each r In .Rows.Selected
                r.Visible = True
            Next
            .Redraw = True
        End With
        '  die ausgewählt Zeilen setzen.
        btnAlleDiab.Enabled = True
        ' Green marks btnAlleDiab as the way back to the full list; the other three buttons are
        ' disabled.
        btnAlleDiab.BackColor = Color.LightGreen
        btnSelectedDiab.BackColor = Color.LightGoldenrodYellow
        btnSelectedDiab.Enabled = False
        btnPrintNurAusw.Enabled = False
        btnPrintNurAusw.BackColor = Color.LightGoldenrodYellow
        btnDiagrNurAusw.Enabled = False
        btnDiagrNurAusw.BackColor = Color.LightGoldenrodYellow
        AlternateStyleDiab()

    End Sub


    ''' <summary>
    ''' onlyAusw must be set before the chart handler runs so that it computes duUAusw from the
    ''' selection. The rows are narrowed first so only the selection is charted.
    ''' </summary>
    Private Sub btnDiagrNurAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiagrNurAusw.Click
        GlobalModGiro.onlyAusw = True
        btnSelectedDiab_Click(Nothing, Nothing)
        tlbDiagrHbA1c_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Same order as the chart variant: set the flag, narrow to the selection, then print.
    ''' </summary>
    Private Sub btnPrintNurAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNurAusw.Click
        GlobalModGiro.onlyAusw = True
        btnSelectedDiab_Click(Nothing, Nothing)
        tlbPrintDiab_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Shows all rows again, clears the selection and turns off the selection-only averages, so
    ''' later charts and prints cover every row.
    ''' </summary>
    Private Sub btnAlleDiab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlleDiab.Click
        GlobalModGiro.onlyAusw = False
        GlobalModGiro.duUAusw = 0
        tabDiabetes.Redraw = False
        ' Starts at 1, assuming a single header row, and deselects each row so the Selection
        ' aggregate no longer picks up old choices.
        For i As Integer = 1 To tabDiabetes.Rows.Count - 1
            tabDiabetes.Rows(i).Visible = True
            tabDiabetes.Rows(i).Selected = False
        Next i
        tabDiabetes.Redraw = True
        btnAlleDiab.Enabled = False
        btnAlleDiab.BackColor = Color.LightGoldenrodYellow
        btnSelectedDiab.BackColor = Color.LightGoldenrodYellow
        btnSelectedDiab.Enabled = False
        btnPrintNurAusw.Enabled = False
        btnPrintNurAusw.BackColor = Color.LightGoldenrodYellow
        btnDiagrNurAusw.Enabled = False
        btnDiagrNurAusw.BackColor = Color.LightGoldenrodYellow
        AlternateStyleDiab()

    End Sub

    ''' <summary>
    ''' Deletes the selected rows of tabZucker after a Yes/No confirmation, then recalculates the
    ''' average and saves.
    ''' </summary>
    Private Sub btnAuswDelZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuswDelZ.Click
        GlobalModGiro.onlyAusw = False
        GlobalModGiro.duUAusw = 0
        ' Requires at least one data row and a current row below the header; a selection must also
        ' exist before the prompt appears.
        If tabZucker.Rows.Count < 2 OrElse tabZucker.Row < 1 Then Exit Sub
        If tabZucker.Rows.Selected.Count = 0 Then Exit Sub
        Dim ir As Integer = MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & vbNewLine & _
                                       "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", "Zeilen löschen", _
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If ir = DialogResult.No Then Exit Sub
        Dim rItem As C1.Win.C1FlexGrid.Row
        For Each rItem In tabZucker.Rows.Selected
            tabZucker.Rows.Remove(rItem)
        Next
        btnAuswDelZ.Enabled = False
        btnAuswDelZ.BackColor = Color.LightGoldenrodYellow
        ' The average is recalculated from the remaining rows before the grid is saved.
        DurchschnZucker()
        SaveTabZucker()
    End Sub

    ''' <summary>
    ''' Same deletion flow as for tabZucker, but on tabDiabetes, with SaveTabHbA1c and no average
    ''' recalculation.
    ''' </summary>
    Private Sub btnAuswDelDiab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuswDelDiab.Click
        If tabDiabetes.Rows.Count < 2 OrElse tabDiabetes.Row < 1 Then Exit Sub
        If tabDiabetes.Rows.Selected.Count = 0 Then Exit Sub
        Dim ir As Integer = MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & vbNewLine & _
                                       "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", "Zeilen löschen", _
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If ir = DialogResult.No Then Exit Sub
        Dim rItem As C1.Win.C1FlexGrid.Row
        For Each rItem In tabDiabetes.Rows.Selected
            tabDiabetes.Rows.Remove(rItem)
        Next
        btnAuswDelDiab.Enabled = False
        btnAuswDelDiab.BackColor = Color.LightGoldenrodYellow
        SaveTabHbA1c()
    End Sub

    ''' <summary>
    ''' Enter moves to the mmol field instead of reaching the text box, because the key press is
    ''' suppressed.
    ''' </summary>
    Private Sub txtProzent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProzent.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True

            txtMmol.Focus()
        End If

    End Sub

    Private Sub txtProzent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProzent.KeyPress
        ' Check_NumericKey receives TextBox1 and the key event, with True as the third argument
        ' here and False for the mmol fields.
        Check_NumericKey(Me.TextBox1, e, True, False)

        ' Set on every key press, so it is raised even if the text ends up unchanged.
        SaveTabDia = True
    End Sub

    ''' <summary>
    ''' Converts percent to mmol/mol as (p - 2.15) * 10.929, rounded to a whole number. For example,
    ''' 6.5 gives 47.54, shown as 48.
    ''' </summary>
    Private Sub txtProzent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProzent.KeyUp
        Dim d As Double
        ' Empty or non-numeric text leaves the other box as it was, instead of letting CDbl throw.
        If Not IsNumeric(txtProzent.Text) Then Exit Sub
        d = CDbl(txtProzent.Text)
        d = ((d - 2.15) * 10.929)
        txtMmol.Text = Math.Round(d).ToString()
    End Sub

    Private Sub txtMmol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMmol.KeyPress
        Check_NumericKey(Me.TextBox1, e, False, False)

        SaveTabDia = True
    End Sub

    ''' <summary>
    ''' Inverse of the percent conversion, rounded to one decimal. For example, 48 gives 48 / 10.929
    ''' + 2.15 = 6.54, shown as 6.5.
    ''' </summary>
    Private Sub txtMmol_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMmol.KeyUp
        Dim d As Double
        If Not IsNumeric(txtMmol.Text) Then Exit Sub

        d = CDbl(txtMmol.Text)
        d = (d / 10.929) + 2.15
        txtProzent.Text = Math.Round(d, 1).ToString()
    End Sub


    Private Sub txtInMmol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInMmol.KeyPress
        Check_NumericKey(Me.TextBox1, e, False, False)

        SaveTabDia = True
    End Sub

    ''' <summary>
    ''' Same mmol-to-percent formula as txtMmol_KeyUp, but it fills txtHba1c from the entry field
    ''' txtInMmol.
    ''' </summary>
    Private Sub txtInMmol_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInMmol.KeyUp
        Dim d As Double
        If Not IsNumeric(txtInMmol.Text) Then Exit Sub

        d = CDbl(txtInMmol.Text)
        d = (d / 10.929) + 2.15
        txtHba1c.Text = Math.Round(d, 1).ToString()
    End Sub

#End Region


#Region "Zucker"

    ''' <summary>
    ''' Shows only the last seven rows of tabZucker in grid order and recalculates the average over
    ''' them. btnZuckAlle is enabled to undo this.
    ''' </summary>
    Private Sub btnFilter7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter7.Click
        GlobalModGiro.onlyAusw = False
        GlobalModGiro.duUAusw = 0
        Dim i As Integer = 0
        Dim y As Integer = 0
        Dim z As Integer = 0
        ' In a single-line If, both statements after Then run only when the condition holds, so
        ' pending edits are saved once and the flag is cleared.
        If SaveTabZ = True Then SaveTabZucker() : SaveTabZ = False
        tabZucker.Redraw = False
        For i = 1 To tabZucker.Rows.Count - 1
            tabZucker.Rows(i).Visible = True
            tabZucker.Rows(i).Selected = False
        Next i
        tabZucker.Redraw = True
        y = tabZucker.Rows.Count - 1
        ' Example: with 20 data rows, y = 13, so rows 1 to 13 are hidden and rows 14 to 20 stay
        ' visible. With 7 or fewer rows, y = 0 and nothing is hidden.
        If y > 7 Then y = y - 7 Else y = 0
        If tabZucker.Rows.Count > 1 Then
            tabZucker.Redraw = False
            For i = 1 To y
                tabZucker.Rows(i).Visible = False
            Next i
            tabZucker.Redraw = True
        End If
        btnZuckAlle.Enabled = True
        btnZuckAlle.BackColor = Color.LightGreen
        ' Recalculated after the rows are hidden, so the average reflects the filtered view.
        DurchschnZucker()

    End Sub

    ''' <summary>
    ''' Same flow as btnFilter7_Click, but keeps the last fourteen rows visible.
    ''' </summary>
    Private Sub btnFilter14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter14.Click
        GlobalModGiro.onlyAusw = False
        GlobalModGiro.duUAusw = 0
        Dim i As Integer = 0
        Dim y As Integer = 0
        Dim z As Integer = 0
        If SaveTabZ = True Then SaveTabZucker() : SaveTabZ = False
        tabZucker.Redraw = False
        For i = 1 To tabZucker.Rows.Count - 1
            tabZucker.Rows(i).Visible = True
            tabZucker.Rows(i).Selected = False
        Next i
        tabZucker.Redraw = True
        y = tabZucker.Rows.Count - 1
        ' Example: with 20 data rows, y = 6, so rows 1 to 6 are hidden and rows 7 to 20 are shown.
        If y > 14 Then y = y - 14 Else y = 0
        If tabZucker.Rows.Count > 1 Then
            tabZucker.Redraw = False
            For i = 1 To y
                tabZucker.Rows(i).Visible = False
            Next i
            tabZucker.Redraw = True
        End If
        btnZuckAlle.Enabled = True
        btnZuckAlle.BackColor = Color.LightGreen
        DurchschnZucker()

    End Sub

#End Region

End Class
