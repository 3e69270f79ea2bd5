' Sets up three C1FlexGrid tables on the form: blood pressure readings, lab values and kidney lab
' values. Each routine first builds a font from the global settings, falling back to Arial when
' the chosen family is not installed, then applies the same highlight, alternate-row and border
' styling before laying out rows, columns and editors. The blood-pressure grid gets a two-row
' merged header. The two lab grids get a frozen caption row and are filled by LaborWerte or
' LaborWerteNiere. Both lab routines configure the shared editors edWert and edTxt the same way.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    Private f As Boolean

#Region "Tabelle Blutdruck"
    Private Sub TabelleEinrichten()
        ' The named style only carries the font; the grid's Font is later set from it so the
        ' user's size and bold choice win over the fixed 9-point font.
        Dim StBlut As CellStyle = tabBlutdruck.Styles.Add("myStyle")
        Try
            If GlobalModGiro.tFBold = True Then
                StBlut.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                StBlut.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize)
            End If

        Catch ex As Exception
            ' Reached only if building the style font threw; the message appears only when the
            ' configured family is really missing.
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        Try
            ' Replaces the global font name itself, so every later reader of tFont, including the
            ' other two setup routines, gets Arial.
            If GlobalModGiro.SystemFontExists(tFont) = False Then GlobalModGiro.tFont = "Arial"
            tabBlutdruck.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)
        Catch ex As Exception
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        With tabBlutdruck
            .ScrollBars = System.Windows.Forms.ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = System.Drawing.Color.LightGreen
            .Styles.Highlight.ForeColor = System.Drawing.Color.Black
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            ' ListBox mode selects whole rows, and LightGreen from the highlight style marks them
            ' permanently because HighLight is Always.
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveAcross
            .FocusRect = FocusRectEnum.Light
            ' Overrides the 9-point font set just above with the style font built from the global
            ' size and bold setting.
            .Font = StBlut.Font
            .ForeColor = System.Drawing.Color.Black
            ' The alternate row colour comes from the fr, fg and fb values converted to Integer as
            ' red, green and blue.
            .Styles.Alternate.BackColor = System.Drawing.Color.FromArgb(CType(fr, Integer), CType(fg, Integer), CType(fb, Integer))
            .BorderStyle = GlobalModGiro.Border
            .Styles.Normal.Border.Style = GlobalModGiro.Linien
            .ExtendLastCol = False
            ' Layout is nine columns (0 to 8) with rows 0 and 1 as a fixed two-line header and no
            ' data rows yet; column 1 is hidden.
            .Cols.Count = 9
            .Rows.Fixed = 2
            .Rows.Count = 2
            .Cols(1).Visible = False
            ' Merging is limited to fixed cells. Each column header is written into both header
            ' rows so the vertical merge joins them into one tall caption.
            .AllowMerging = AllowMergingEnum.FixedOnly
            .Cols(1).AllowMerging = True
            Dim rg1 As CellRange = .GetCellRange(0, 1, 1, 1)
            rg1.Data = "Nr"
            .Cols(2).AllowMerging = True
            rg1 = .GetCellRange(0, 2, 1, 2)
            rg1.Data = "Datum"
            .Cols(6).AllowMerging = True
            rg1 = .GetCellRange(0, 6, 1, 6)
            rg1.Data = "Gewicht"
            .Cols(7).AllowMerging = True
            rg1 = .GetCellRange(0, 7, 1, 7)
            rg1.Data = "Tageszeit"
            .Cols(8).AllowMerging = True
            rg1 = .GetCellRange(0, 8, 1, 8)
            rg1.Data = "Anmerkung"
            .Rows(0).AllowMerging = True
            ' Row 0 columns 3 to 5 get the same text so the horizontal merge shows one caption
            ' above the three sub-captions in row 1.
            Dim rgBlutdruck As CellRange = .GetCellRange(0, 3, 0, 5)
            rgBlutdruck.Data = "Blutdruck und Pulswerte"
            .Rows(1).AllowMerging = True
            .SetData(1, 4, "Unterer Wert")
            .SetData(1, 3, "Oberer Wert")
            .SetData(1, 5, "Puls")
            Dim c As Integer
            ' Sizes columns 1 to 8 to their content plus 10 pixels of extra space before the
            ' comment column is widened.
            .AutoSizeCols(1, 8, 10)

            ' Column 8 takes whatever is left of a 700-pixel total, e.g. if columns 2 to 7 add up
            ' to 520 pixels, "Anmerkung" gets 180.
            Dim cellsize As Integer = 0
            For c = 2 To 7
                cellsize += .Cols(c).WidthDisplay
            Next
            .Cols(8).WidthDisplay = 700 - cellsize
            .Styles.Normal.WordWrap = True
            Dim r As Integer
            ' With Rows.Count at 2 only header row 1 is resized, letting the wrapped sub-captions
            ' such as "Unterer Wert" fit.
            For r = 1 To .Rows.Count - 1
                .AutoSizeRow(r)
            Next r
            ' Columns 3 to 6 (systolic, diastolic, pulse, weight) use the numeric editor, while
            ' time of day and remark use the text editor.
            .Cols(3).Editor = editorZahl
            .Cols(4).Editor = editorZahl
            .Cols(5).Editor = editorZahl
            .Cols(6).Editor = editorZahl
            .Cols(7).Editor = editorText
            .Cols(8).Editor = editorText
            ' Sorts by the date column; fixed header rows are not moved by the sort.
            .Sort(SortFlags.Ascending, 2)
        End With
    End Sub
#End Region
#Region "Labor"
    Private Sub TabLaborEinrichten()
        Dim StLabor As CellStyle = tabLabor.Styles.Add("myStyle")
        Try
            If GlobalModGiro.tFBold = True Then
                StLabor.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                StLabor.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize)
            End If

        Catch ex As Exception
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        Try
            If GlobalModGiro.SystemFontExists(tFont) = False Then GlobalModGiro.tFont = "Arial"
            tabLabor.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)
        Catch ex As Exception
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try
        ' noColCh stays True for the whole of this setup and is reset at the end, so anything
        ' reading it sees True only while the grid is being rebuilt.
        noColCh = True
        With tabLabor
            .ScrollBars = System.Windows.Forms.ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = System.Drawing.Color.LightGreen
            .Styles.Highlight.ForeColor = System.Drawing.Color.Black
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveDown
            .FocusRect = FocusRectEnum.Light
            .Font = StLabor.Font
            .ForeColor = System.Drawing.Color.Black
            .Styles.Alternate.BackColor = System.Drawing.Color.FromArgb(CType(fr, Integer), CType(fg, Integer), CType(fb, Integer))
            .BorderStyle = GlobalModGiro.Border
            .Styles.Normal.Border.Style = GlobalModGiro.Linien
            .ExtendLastCol = False
            ' Column 0 is the fixed row header, and columns 1 to 5 are frozen so the caption
            ' columns stay visible while later columns scroll.
            .Cols.Count = 6
            .Rows.Fixed = 1
            .Cols.Fixed = 1
            .Cols.Frozen = 5
            .Rows.Count = 90
            .Cols(1).Visible = False
            .Cols(1).Selected = False
            ' Row 1 is the caption row; the frozen style and Rows.Frozen keep it in view during
            ' vertical scrolling.
            .Rows(1).Style = .Styles.Frozen
            .Rows.Frozen = 1
            ' LaborWerte runs before the captions are written, so row 1 columns 2 to 5 end up
            ' showing these captions whatever it put there.
            LaborWerte()
            .SetData(1, 2, "WERT")
            .SetData(1, 3, "KÜRZEL")
            .SetData(1, 4, "EINHEIT")
            .SetData(1, 5, "REFERENZBEREICH")
            .SetData(2, 2, "")
            ' Redraw is switched off so the loop over 89 rows does not repaint the grid for each
            ' cell.
            .Redraw = False
            Dim r As Integer
            For r = 1 To .Rows.Count - 1
                ' The hidden column 1 is set to True in every row below the fixed row.
                .SetData(r, 1, True)
            Next
            .Redraw = True
            ' Autosizes columns 2 through the last column, adding 2 pixels of extra space.
            .AutoSizeCols(2, .Cols.Count - 1, 2)
            ' edWert holds at most 12 characters, right-aligned and borderless; edTxt holds 100,
            ' left-aligned.
            edWert.MaxLength = 12
            edWert.BorderStyle = BorderStyle.None
            edWert.TextAlign = HorizontalAlignment.Right

            edTxt.MaxLength = 100
            edTxt.BorderStyle = BorderStyle.None
            edTxt.TextAlign = HorizontalAlignment.Left

            Dim c As Integer
            ' The upper bound is read after LaborWerte has run. Columns past 5 get the
            ' right-aligned value editor, and columns 2 to 5 get the text editor. All of them
            ' start read-only.
            For c = 2 To .Cols.Count - 1
                If c > 5 Then
                    .Cols(c).AllowEditing = False
                    .Cols(c).Editor = edWert
                    .Cols(c).Style.TextAlign = TextAlignEnum.RightCenter
                Else
                    .Cols(c).AllowEditing = False
                    .Cols(c).Editor = edTxt
                    .Cols(c).Style.TextAlign = TextAlignEnum.LeftCenter
                End If
            Next

            ' Column dragging is enabled, but columns 1 to 5 are pinned, so only columns after the
            ' caption block can be reordered.
            .AllowDragging = AllowDraggingEnum.Columns
            For c = 1 To 5
                .Cols(c).AllowDragging = False
            Next

        End With
        noColCh = False
    End Sub
#End Region
#Region "Tabelle Labor Niere"
    ''' <summary>
    ''' Same setup as the lab grid but with 50 rows, and without the noColCh guard.
    ''' </summary>
    Private Sub TabNiereEinrichten()
        Dim StNiere As CellStyle = tabNiere.Styles.Add("myStyle")
        Try
            If GlobalModGiro.tFBold = True Then
                StNiere.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else
                StNiere.Font = New System.Drawing.Font(GlobalModGiro.tFont, GlobalModGiro.tFSize)
            End If

        Catch ex As Exception
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        Try
            If GlobalModGiro.SystemFontExists(tFont) = False Then GlobalModGiro.tFont = "Arial"
            tabNiere.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)
        Catch ex As Exception
            If GlobalModGiro.SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & ControlChars.CrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        With tabNiere
            .ScrollBars = System.Windows.Forms.ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = System.Drawing.Color.LightGreen
            .Styles.Highlight.ForeColor = System.Drawing.Color.Black
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveDown
            .FocusRect = FocusRectEnum.Light
            .Font = StNiere.Font
            .ForeColor = System.Drawing.Color.Black
            .Styles.Alternate.BackColor = System.Drawing.Color.FromArgb(CType(fr, Integer), CType(fg, Integer), CType(fb, Integer))
            .BorderStyle = GlobalModGiro.Border
            .Styles.Normal.Border.Style = GlobalModGiro.Linien
            .ExtendLastCol = False
            .Cols.Count = 6
            .Rows.Fixed = 1
            .Cols.Fixed = 1
            .Cols.Frozen = 5
            .Rows.Count = 50
            .Rows(1).Style = .Styles.Frozen
            .Rows.Frozen = 1
            .Cols(1).Visible = False
            ' Here the captions are written before LaborWerteNiere runs, so that routine can still
            ' overwrite row 1.
            .SetData(1, 2, "WERT")
            .SetData(1, 3, "KÜRZEL")
            .SetData(1, 4, "EINHEIT")
            .SetData(1, 5, "REFERENZBEREICH")
            .SetData(2, 2, "")
            LaborWerteNiere()
            .Redraw = False
            Dim r As Integer
            For r = 1 To .Rows.Count - 1
                .SetData(r, 1, True)
            Next
            .Redraw = True
            .AutoSizeCols(2, .Cols.Count - 1, 2)
            ' These assignments repeat the values set in TabLaborEinrichten on the same shared
            ' editors, so either routine can run first.
            edWert.MaxLength = 12
            edWert.BorderStyle = BorderStyle.None
            edWert.TextAlign = HorizontalAlignment.Right

            edTxt.MaxLength = 100
            edTxt.BorderStyle = BorderStyle.None
            edTxt.TextAlign = HorizontalAlignment.Left

            Dim c As Integer
            ' The bound comes from the column count after LaborWerteNiere, and the split at column
            ' 5 matches the lab grid.
            For c = 2 To .Cols.Count - 1
                If c > 5 Then
                    .Cols(c).AllowEditing = False
                    .Cols(c).Editor = edWert
                    .Cols(c).Style.TextAlign = TextAlignEnum.RightCenter
                Else
                    .Cols(c).AllowEditing = False
                    .Cols(c).Editor = edTxt
                    .Cols(c).Style.TextAlign = TextAlignEnum.LeftCenter
                End If
            Next

            ' As in the lab grid, only columns after 5 can be dragged.
            .AllowDragging = AllowDraggingEnum.Columns
            For c = 1 To 5
                .Cols(c).AllowDragging = False
            Next
        End With
    End Sub
#End Region
End Class
