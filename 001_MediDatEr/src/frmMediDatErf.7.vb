' Manages the blood pressure grid tabBlutdruck on this form: printing it with a preview, filtering
' rows by year, marking high values in red, and controlling in-cell editing. Columns are used by
' position: 2 holds the date, 3 and 4 the upper and lower blood pressure values, 5 the pulse, 6 a
' decimal number, 7 a time of day, and 8 wrapped free text. The handlers share form-level state:
' tabEd is the edit mode, SaveTab marks unsaved changes, and FilterJahr is read after the year
' dialog closes. Printing changes the grid's colours, border and column 0 before the print dialog,
' so both the cancel path and the path after the preview must restore them from SwBlutdr, fr/fg/fb
' and Border.
Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form


    Private Sub tlbPrint_Click(sender As Object, e As System.EventArgs) Handles tlbPrint.Click


        Dim strZusatz As String = ""
        Dim intZelle As Integer = 0
        Dim datKontoInh As String
        Dim DCDoc As System.Drawing.Printing.PrintDocument
        Dim intZeile As Integer
        Dim intPuls As Integer
        Dim intUnten As Integer
        Dim intOben As Integer
        Dim intBrtAuto As Integer

        With tabBlutdruck

            ' Printing always leaves edit mode first: columns 2 to 8 become read-only and the
            ' toggle checkbox is reset, so the grid prints in its normal list view.
            If tabEd = True Then
                tabEd = False
                .Redraw = False
                intZelle = 2
                For intZelle = 2 To 8
                    .Cols(intZelle).AllowEditing = False
                Next
                .Redraw = True
                chkEditTab.Text = "Tabelle editieren"
                chkEditTab.BackColor = Color.LightGoldenrodYellow
                .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                .ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.WithFocus
                .AutoSizeCols(2, .Cols.Count - 1, 20)
            End If

            ' MiMa is set to 5, 4 or 3 by the checked option. Averages are printed only when none
            ' of the three options is checked, and that case also uses MiMa = 3.
            If optPuls.Checked Then
                MiMa = 5
            ElseIf optObWert.Checked Then
                MiMa = 3
            ElseIf optUntWert.Checked Then
                MiMa = 4
            Else
                MiMa = 3

                ' Int truncates each column average over data rows 2 onward. For example, upper
                ' values 130, 127 and 129 average 128.67, which prints as 128. strZusatz becomes
                ' the print header, so it stays empty when an option is checked.
                intOben = Int(.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Average, 2, 3, .Rows.Count - 1, 3, C1.Win.C1FlexGrid.AggregateFlags.None))
                intUnten = Int(.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Average, 2, 4, .Rows.Count - 1, 4, C1.Win.C1FlexGrid.AggregateFlags.None)) ' 4 = Spalte.Index zweiter Blutdruckwert
                intPuls = Int(.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Average, 2, 5, .Rows.Count - 1, 5, C1.Win.C1FlexGrid.AggregateFlags.None))
                strZusatz = "Durchschnitt oberer Wert: " & intOben & ControlChars.NewLine _
                            & "Durchschnitt untererer Wert: " & intUnten & ControlChars.NewLine _
                            & "Durchschnitt Puls: " & intPuls & ControlChars.NewLine _
                            & ControlChars.NewLine & ControlChars.NewLine
            End If
            datKontoInh = KontoName
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None

            ' Alternate, fixed and frozen rows are whitened only for printing. Both exit paths
            ' below restore these colours.
            If SwBlutdr Then
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
            End If

            ' Column 0 is hidden for printing and made visible again on both exit paths.
            .Cols(0).Visible = False

            ' When chkSpAnm is checked, column 8 gets the width that columns 2 to 7 leave out of
            ' 800, capped at 250. For example, a total of 620 leaves 180, and a total of 500
            ' leaves 300, which is cut to 250. If chkSpGew is unchecked, column 6's width is then
            ' added to column 8.
            .AutoSizeCols(1, 7, 10)
            If chkSpAnm.Checked = True Then
                .AutoSizeCols(1, 7, 0)
                intBrtAuto = 0
                For intZelle = 2 To 7
                    intBrtAuto += .Cols(intZelle).Width
                Next

                .Cols(8).Width = 800 - intBrtAuto

                If .Cols(8).Width > 250 Then .Cols(8).Width = 250

                If chkSpGew.Checked = False Then .Cols(8).Width += .Cols(6).Width
            End If

            ' Word wrap is turned on before every row is auto-sized, so long text in column 8
            ' grows the row height instead of being cut off.
            .Styles.Normal.WordWrap = True
            For intZeile = 1 To .Rows.Count - 1
                .AutoSizeRow(intZeile)
            Next

        End With
        '-----------------------------------

        DCDoc = tabBlutdruck.PrintParameters.PrintDocument

        ' Cancelling the print dialog must undo every appearance change made above. Otherwise the
        ' on-screen grid would stay white, borderless and without column 0.
        If PrintDialog1.ShowDialog() = DialogResult.Cancel Then
            With tabBlutdruck
                If SwBlutdr Then
                    .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If

                .BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
                .Cols(0).Visible = True
            End With
            Exit Sub
        End If

        ' Printer and page settings go into the grid's own PrintDocument, so PrintGrid picks them
        ' up.
        DCDoc.PrinterSettings = PrintDialog1.PrinterSettings

        ' Margins are in hundredths of an inch. Without chkSpAnm, the left margin is wider because
        ' the grid is narrower then.
        With DCDoc.DefaultPageSettings
            .Landscape = False
            If chkSpAnm.Checked = False Then
                .Margins.Left = 280
                .Margins.Right = 50
            Else
                .Margins.Left = 100
                .Margins.Right = 20
            End If

            .Margins.Top = 200
            .Margins.Bottom = 200

        End With

        ' Druckvorschau anpassen

        With tabBlutdruck

            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1

            ' The footer has the account name, a tab, and a page text whose {0} and {1} PrintGrid
            ' fills with the page number and page count. The averages text is passed as the
            ' header.
            .PrintGrid("Blutdruckwerte", C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog, strZusatz, datKontoInh & ControlChars.Tab & "Seite {0} von {1}")

            ' After the preview is closed, the same restoration as on the cancel path runs.
            If SwBlutdr Then
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            End If

            .BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
            .Cols(0).Visible = True
        End With

    End Sub

    Private Sub btnFiltJahr_Click(sender As Object, e As System.EventArgs) Handles btnFiltJahr.Click

        ' Clearing AuswMonat marks the current filter as a year filter and not a month filter.
        AuswMonat = False

        Dim intZeile As Integer
        Dim strJahr As String
        Dim datTest As Date

        Dim auswJahr As New frmAuswJahr
        Dim dlgErgebnis As DialogResult = auswJahr.ShowDialog()
        auswJahr.Dispose()

        If dlgErgebnis = DialogResult.Cancel Then Exit Sub
        ' FilterJahr is filled by the year dialog. If it is empty, nothing is filtered.
        If FilterJahr = "" Then Exit Sub
        strJahr = ""
        datTest = Nothing

        ' datTest begins as today's date without a time. A row with no valid date in column 2
        ' keeps the date of the previous dated row, or today's date if no dated row has come yet,
        ' and is filtered by that date.
        datTest = Date.Now

        datTest = CDate(datTest.ToShortDateString)

        With tabBlutdruck
            If .Rows.Count > 2 Then
                .Redraw = False
                ' Only rows from 2 onward are shown or hidden, which matches the data rows used
                ' for the averages. The year is compared as a number through Val.
                For intZeile = 2 To .Rows.Count - 1
                    If IsDate(.GetData(intZeile, 2)) Then
                        datTest = CDate(.GetData(intZeile, 2))
                    End If
                    If datTest.Year = Val(FilterJahr) Then
                        .Rows(intZeile).Visible = True
                    Else
                        .Rows(intZeile).Visible = False
                    End If
                Next
                .Redraw = True
            End If

            ' NoFiltern is set only while the reset button is enabled and coloured, then cleared
            ' again.
            NoFiltern = True
            btnReset.Enabled = True
            btnReset.BackColor = Color.LightGreen
            NoFiltern = False

        End With


    End Sub

    Private Sub btnBlutdrRed_Click(sender As Object, e As System.EventArgs) Handles btnBlutdrRed.Click


        Dim intZeile As Integer
        Dim rng As C1.Win.C1FlexGrid.CellRange

        With tabBlutdruck

            Try
                ' The button caption holds the toggle state. Reset clears the styles of columns 3
                ' and 4 in every data row and re-sizes those columns.
                If btnBlutdrRed.Text = "Reset Farbmarkierung Blutdruck" Then

                    btnBlutdrRed.Text = "Hohe Blutdruck-Werte hervorheben"
                    rng = .GetCellRange(.Rows.Fixed, 3, .Rows.Count - 1, 4)

                    .Clear(C1.Win.C1FlexGrid.ClearFlags.Style, rng)
                    .AutoSizeCol(3, 10)
                    .AutoSizeCol(4, 10)

                Else
                    ' The caption changes only when there are data rows. On an empty grid, the
                    ' button stays in highlight mode.
                    If .Rows.Count > .Rows.Fixed Then
                        .Visible = False
                        .Redraw = False

                        For intZeile = .Rows.Fixed To .Rows.Count - 1

                            rng = .GetCellRange(intZeile, 3, intZeile, 3)

                            ' The comparison uses the number typed in the limit box. The button
                            ' caption is the toggle state, so changing any caption string here
                            ' breaks the switch back to reset.
                            If rng.Data > Val(txtNormO.Text) Then
                                rng.StyleNew.ForeColor = Color.Red
                            End If

                            rng = .GetCellRange(intZeile, 4, intZeile, 4)

                            ' Each value is compared with its own limit box. Val returns 0 for a
                            ' box that is not numeric, so any positive reading would then be
                            ' marked.
                            If rng.Data > Val(txtNormU.Text) Then
                                rng.StyleNew.ForeColor = Color.Red
                            End If
                        Next

                        .Redraw = True
                        .Visible = True
                        btnBlutdrRed.Text = "Reset Farbmarkierung Blutdruck"

                    End If
                End If

            Catch ex As Exception
                .Redraw = True
                .Visible = True
            End Try

        End With

    End Sub

    Private Sub btnPulsRed_Click(sender As Object, e As System.EventArgs) Handles btnPulsRed.Click


        Dim intZeile As Integer
        Dim rng As C1.Win.C1FlexGrid.CellRange

        With tabBlutdruck

            Try
                ' Works like the blood pressure toggle but on column 5 only. Here the caption
                ' switches before the row check, so an empty grid still changes the caption.
                If btnPulsRed.Text = "Reset Farbmarkierung Puls" Then

                    btnPulsRed.Text = "Hohe Puls-Werte hervorheben"
                    rng = .GetCellRange(.Rows.Fixed, 5, .Rows.Count - 1, 5)
                    .Clear(C1.Win.C1FlexGrid.ClearFlags.Style, rng)
                    .AutoSizeCol(5, 10)
                Else
                    btnPulsRed.Text = "Reset Farbmarkierung Puls"
                    If .Rows.Count > .Rows.Fixed Then
                        .Visible = False
                        .Redraw = False

                        For intZeile = .Rows.Fixed To .Rows.Count - 1

                            rng = .GetCellRange(intZeile, 5, intZeile, 5)

                            ' The pulse limit is fixed at 80: a value of 81 turns red, while 80
                            ' does not.
                            If rng.Data > 80 Then
                                rng.StyleNew.ForeColor = Color.Red
                            End If
                        Next

                        .Redraw = True
                        .Visible = True
                    End If
                End If

            Catch ex As Exception
                .Redraw = True
                .Visible = True
            End Try

        End With
    End Sub

    Private Sub tabBlutdruck_AfterResizeColumn(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabBlutdruck.AfterResizeColumn
        ' Only resizing column 8, the wrapped text column, changes row heights. All rows from 1
        ' onward are then auto-sized to the new width.
        If e.Col = 8 Then
            tabBlutdruck.Cols(8).StyleDisplay.WordWrap = True
            Dim intZeile As Integer = 0


            For intZeile = 1 To tabBlutdruck.Rows.Count - 1
                tabBlutdruck.AutoSizeRow(intZeile)
            Next
        End If
    End Sub

    Private Sub tabBlutdruck_ComboCloseUp(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabBlutdruck.ComboCloseUp

        ' Closing a dropdown on column 2 marks the table as changed only when the cell holds a
        ' valid date. Opening any dropdown marks it changed anyway.
        If e.Col = 2 Then
            If IsDate(tabBlutdruck(e.Row, 2)) Then
                Dim dtLast As Date = Nothing

                dtLast = CDate(dtLast.ToShortDateString)

                dtLast = CDate(tabBlutdruck.Editor.Text)

                SaveTab = True

            End If
        End If
    End Sub

    Private Sub tabBlutdruck_ComboDropDown(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabBlutdruck.ComboDropDown
        SaveTab = True


    End Sub

    Private Sub tabBlutdruck_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tabBlutdruck.KeyDown
        ' Spalteninhalt löschen

        If e.KeyCode = Keys.Delete Then
            ' Delete sets columns 3 to 6 of the current cell to 0 and does not set SaveTab. Other
            ' columns ignore the key.
            If tabBlutdruck.Col > 2 And tabBlutdruck.Col < 7 Then
                tabBlutdruck.Item(tabBlutdruck.Row, tabBlutdruck.Col) = 0
            End If
        End If
    End Sub

    Private Sub tabBlutdruck_KeyPressEdit(sender As Object, e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles tabBlutdruck.KeyPressEdit
        Dim i As Integer
        If e.Col > 2 And e.Col < 6 Then
            i = Asc(e.KeyChar)

            ' Columns 3 to 5 take only digits (48 to 57) and backspace (8). Every other key is
            ' rejected.
            If (i >= 48 And i <= 57) OrElse i = 8 Then
                SaveTab = True
            Else
                e.Handled = True
            End If

        ElseIf e.Col = 6 Then

            i = Asc(e.KeyChar)

            ' Column 6 also accepts comma (44) and period (46) as decimal separators, in addition
            ' to digits and backspace.
            If i = 44 Or i = 46 Then
                SaveTab = True
            ElseIf (i >= 48 And i <= 57) OrElse i = 8 Then
                SaveTab = True
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub tabBlutdruck_AfterEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabBlutdruck.AfterEdit
        Dim datLast As Date
        Dim WaText As String

        If e.Col = 2 Then
            If IsDate(tabBlutdruck.Item(e.Row, 2)) Then
                datLast = Nothing

                datLast = CDate(datLast.ToShortDateString)

                datLast = CDate(tabBlutdruck.Item(e.Row, 2))

            End If
        End If

        ' Re-sizes the edited row so that new text in column 8 is fully visible.
        If e.Col = 8 Then
            tabBlutdruck.AutoSizeRow(e.Row)
        End If

        ' Uhrzeit
        If e.Col = 7 Then
            WaText = tabBlutdruck.Item(e.Row, 7)
            ' Column 7 accepts one of the three list entries or any string IsDate can read as a
            ' time, such as 12:30. Anything else brings up a message and is replaced by Morgens.
            If WaText = "Morgens" Or WaText = "Mittags" Or WaText = "Abends" Then
                Exit Sub
            ElseIf Not IsDate(WaText) Then
                MessageBox.Show("Bitte wählen Sie aus der Liste aus oder geben Sie eine gültige Uhrzeit  zum Beispiel   [12:30]   ein!")
                tabBlutdruck.Item(e.Row, 7) = "Morgens"

            Else
                ' CboAktualisieren is called only for a valid typed time, not for a list entry.
                Call CboAktualisieren()
            End If

        End If
    End Sub

    Private Sub tabBlutdruck_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabBlutdruck.AfterRowColChange
        Dim i1 As Integer
        Dim i2 As Integer

        ' MouseCol is the column under the mouse, not the current column. A click on the column 0
        ' row header switches to list-box selection and enables the row delete button, even
        ' outside edit mode.
        If tabBlutdruck.MouseCol = 0 Then
            tabBlutdruck.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            btnDelZeile.Enabled = True
            btnDelZeile.BackColor = Color.LightCoral
            Exit Sub
        Else
            ' Cells open for editing automatically only while the table is in edit mode.
            If tabEd = False Then Exit Sub
            If tabBlutdruck.Row < 1 Then Exit Sub

            i1 = -1
            i2 = -1
            Dim strOldWert As String
            Try
                With tabBlutdruck

                    i1 = .Row
                    i2 = .Col

                    If i1 > 0 Then
                        Select Case i2
                            Case 3
                                ' For columns 3 to 6, editing starts right away and the old text
                                ' in editorZahl is fully selected, so typing replaces the value.
                                .Select(i1, i2)
                                .StartEditing(i1, i2)

                                strOldWert = .GetData(i1, 3)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorZahl.SelectionStart = 0
                                    Me.editorZahl.SelectionLength = strOldWert.Length
                                End If

                            Case 4
                                .Select(i1, i2)
                                .StartEditing(i1, i2)

                                strOldWert = .GetData(i1, 4)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorZahl.SelectionStart = 0
                                    Me.editorZahl.SelectionLength = strOldWert.Length
                                End If

                            Case 5
                                .Select(i1, i2)
                                .StartEditing(i1, i2)

                                strOldWert = .GetData(i1, 5)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorZahl.SelectionStart = 0
                                    Me.editorZahl.SelectionLength = strOldWert.Length
                                End If

                            Case 6
                                .Select(i1, i2)
                                .StartEditing(i1, i2)
                                ' An empty column 6 cell is set to 0 first, so the editor has a
                                ' value to select.
                                If .GetData(i1, 6) = Nothing Then .SetData(i1, 6, 0)
                                strOldWert = .GetData(i1, 6)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorZahl.SelectionStart = 0
                                    Me.editorZahl.SelectionLength = strOldWert.Length
                                End If

                            Case 7
                                .Select(i1, i2)
                                .StartEditing(i1, i2)

                                ' Empty text cells in columns 7 and 8 are set to an empty string
                                ' before selection. These columns use editorText instead of
                                ' editorZahl.
                                If .GetData(i1, 7) = Nothing Then .SetData(i1, 7, "")

                                strOldWert = .GetData(i1, 7)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorText.SelectionStart = 0
                                    Me.editorText.SelectionLength = strOldWert.Length
                                End If

                            Case 8
                                .Select(i1, i2)
                                .StartEditing(i1, i2)

                                If .GetData(i1, 8) = Nothing Then .SetData(i1, 8, "")
                                strOldWert = .GetData(i1, 8)
                                If Not IsNothing(strOldWert) Then
                                    Me.editorText.SelectionStart = 0
                                    Me.editorText.SelectionLength = strOldWert.Length
                                End If
                        End Select
                        ' SaveTab is set for any column of a data row after the move, including
                        ' columns 1 and 2, which start no editor here.
                        SaveTab = True
                    End If
                End With
            Catch ex As Exception
                ' Any error while starting the editor is shown to the user, and the selection
                ' stays as it was.
                MessageBox.Show(ex.Message)
            End Try

        End If

    End Sub

End Class
