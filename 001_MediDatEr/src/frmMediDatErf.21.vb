' Handles the tabZucker and tabDiabetes grids on this form, plus the panel that adds one HbA1c
' row. Cell moves open an editor with its text preselected, and selection changes turn the
' evaluate, print, diagram and delete buttons on or off by how many rows are selected. In
' tabDiabetes, columns 2 and 3 are converted into each other with (x − 2.15) × 10.929 and its
' inverse. The flags tabEdZu and tabEd, shared with the rest of the class, decide whether a cell
' move opens an editor or a selection change updates the buttons. SaveTabZ and SaveTabDia mark a
' grid for saving. btnHbA1c_Click appends a row, sorts by date and then calls SaveTabHbA1c, which
' drops rows holding 0 in column 2 and writes the grid to disk.
Imports System.Text
Imports C1.Win.C1Chart

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses below, on btnHbA1c,
    ''' txtHba1c and txtAnmHbA1c, can bind to them.
    ''' </summary>
    Public WithEvents btnAuswDelZ As System.Windows.Forms.Button
    Public WithEvents txtInMmol As System.Windows.Forms.TextBox
    Public WithEvents btnAuswDelDiab As System.Windows.Forms.Button
    Public WithEvents btnDiagrNurAusw As System.Windows.Forms.Button
    Public WithEvents btnPrintNurAusw As System.Windows.Forms.Button
    Public WithEvents txtAnmHbA1c As System.Windows.Forms.TextBox
    Public WithEvents txtHba1c As System.Windows.Forms.TextBox
    Public WithEvents btnHbA1c As System.Windows.Forms.Button


    ''' <summary>
    ''' A move with the mouse over column 0 switches the grid to ListBox mode, so whole rows can be
    ''' picked for deletion. Otherwise, and only while tabEdZu is set, the editor opens in the new
    ''' cell. Columns 3 to 6 use editorZahl and column 7 uses editorText, and the existing text is
    ''' preselected so typing replaces it.
    ''' </summary>
    Private Sub tabZucker_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabZucker.AfterRowColChange
        If tabZucker.MouseCol = 0 Then
            tabZucker.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            btnAuswDelZ.Enabled = True : btnAuswDelZ.BackColor = Color.LightCoral
            Exit Sub
        End If

        ' Without tabEdZu, a cell move only moves the cursor and never opens an editor.
        If Not tabEdZu Then Exit Sub

        ' Row 0 is the header row, so it is never edited.
        If tabZucker.Row < 1 Then Exit Sub

        Dim inZeile As Integer = -1
        Dim inSpalte As Integer = -1
        Try
            With Me.tabZucker
                inZeile = .Row
                inSpalte = .Col
                If inZeile > 0 Then
                    Select Case inSpalte
                        Case 3, 4, 5, 6
                            .Select(inZeile, inSpalte)
                            .StartEditing(inZeile, inSpalte)
                            Dim strText As String
                            strText = .GetData(inZeile, inSpalte)
                            ' An empty cell gives Nothing, and then the selection step is skipped.
                            If Not IsNothing(strText) Then
                                editorZahl.SelectionStart = 0
                                editorZahl.SelectionLength = strText.Length
                            End If

                        Case 7
                            .Select(inZeile, 7)
                            .StartEditing(inZeile, 7)
                            ' An empty remark cell is first filled with an empty string, so that
                            ' reading strText.Length below does not meet Nothing.
                            If .GetData(inZeile, 7) = Nothing Then .SetData(inZeile, 7, "")
                            Dim strText As String
                            strText = .GetData(inZeile, 7)
                            If Not IsNothing(inSpalte) Then
                                editorText.SelectionStart = 0
                                editorText.SelectionLength = strText.Length
                            End If
                    End Select
                    SaveTabZ = True
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            tabEd = False

        End Try
    End Sub

    ''' <summary>
    ''' This runs only while tabEdZu is off, so selecting rows and editing cells never update the
    ''' buttons at the same time.
    ''' </summary>
    Private Sub tabZucker_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabZucker.SelChange
        '  Markieren mehrerer Zellen 
        ' in eine SpaltenTabelle kopieren,
        ' sortieren, 'in grafische Mittelwertübersicht einfügen und Ausgeben
        ' aus den Zelldaten Kopfzeile und Tabellenwerte drucken
        ' aus den Zelldaten Balkendiagramm anzeigen. 

        If tabEdZu Then Exit Sub
        ' Rows count as selected only in ListBox mode, which a click in column 0 turns on in
        ' tabZucker_AfterRowColChange. Example: three picked rows give 3, which enables the
        ' evaluate, print and diagram buttons. One row gives 1, which enables delete only.
        Dim anzRowSel As Integer = tabZucker.Rows.Selected.Count
        If anzRowSel > 1 Then
            btnSelectedZ.Enabled = True : btnSelectedZ.BackColor = Color.LightGreen
            btnPrintAuswZ.Enabled = True : btnPrintAuswZ.BackColor = Color.LightGreen
            btnDiagrAuswZ.Enabled = True : btnDiagrAuswZ.BackColor = Color.LightGreen
            btnAuswDelZ.Enabled = True : btnAuswDelZ.BackColor = Color.LightCoral
            btnAnzAusw.Visible = True : btnAnzAusw.BackColor = Color.LightGreen

        ElseIf anzRowSel = 1 Then
            btnAuswDelZ.Enabled = True : btnAuswDelZ.BackColor = Color.LightCoral
            btnSelectedZ.Enabled = False : btnSelectedZ.BackColor = Color.LightGoldenrodYellow
            btnPrintAuswZ.Enabled = False : btnPrintAuswZ.BackColor = Color.LightGoldenrodYellow
            btnDiagrAuswZ.Enabled = False : btnDiagrAuswZ.BackColor = Color.LightGoldenrodYellow
            btnAnzAusw.Visible = False

        Else
            btnSelectedZ.Enabled = False : btnSelectedZ.BackColor = Color.LightGoldenrodYellow
            btnPrintAuswZ.Enabled = False : btnPrintAuswZ.BackColor = Color.LightGoldenrodYellow
            btnDiagrAuswZ.Enabled = False : btnDiagrAuswZ.BackColor = Color.LightGoldenrodYellow
            btnAuswDelZ.Enabled = False : btnAuswDelZ.BackColor = Color.LightGoldenrodYellow
            btnAnzAusw.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' After a column width changes, each data row from 1 upward is resized to its wrapped content.
    ''' The header row 0 is left alone.
    ''' </summary>
    Private Sub tabDiabetes_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabDiabetes.AfterResizeColumn
        Dim i As Integer = 0
        For i = 1 To tabDiabetes.Rows.Count - 1
            tabDiabetes.AutoSizeRow(i)
        Next i
    End Sub
    ''' <summary>
    ''' Just opening a combo list counts as a change to be saved.
    ''' </summary>
    Private Sub tabDiabetes_ComboDropDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabDiabetes.ComboDropDown
        SaveTabDia = True

    End Sub
    ''' <summary>
    ''' Delete in column 2 writes 0 rather than clearing the cell. SaveTabHbA1c treats 0 in column 2
    ''' as an empty row and removes that row on the next save.
    ''' </summary>
    Private Sub tabDiabetes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tabDiabetes.KeyDown
        If e.KeyCode = Keys.Delete Then
            If tabDiabetes.Col = 2 Then
                tabDiabetes(tabDiabetes.Row, tabDiabetes.Col) = 0
            End If
        End If

    End Sub
    Private Sub tabDiabetes_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles tabDiabetes.KeyPressEdit

        ' Columns 2 and 3 take digits, backspace, comma and period, and each of these marks the
        ' table for saving. Every other key is dropped.
        If e.Col = 2 Or e.Col = 3 Then

            ' A period is turned into a comma before the check, so both keys put a comma into the
            ' cell.
            If Asc(e.KeyChar) = 46 Then e.KeyChar = ","
            Dim i As Integer = Asc(e.KeyChar)
            If i >= 48 AndAlso i <= 57 _
            OrElse i = 8 OrElse i = 44 OrElse i = 46 Then
                SaveTabDia = True
            Else
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' After an edit, the paired column is recalculated. Example: 7,0 in column 2 gives (7.0 −
    ''' 2.15) × 10.929 = 53.006, which rounds to 53 in column 3. Entering 53 in column 3 gives 53 /
    ''' 10.929 + 2.15 = 6.9995, which rounds to 7.0 in column 2. Setting tabEd here lets the next
    ''' cell move open an editor at once.
    ''' </summary>
    Private Sub tabDiabetes_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabDiabetes.AfterEdit

        SaveTabDia = True
        tabEd = True

        Dim currentGly As Double = 0.0
        If e.Col = 2 Then
            currentGly = tabDiabetes.GetData(e.Row, e.Col)
            currentGly = (currentGly - 2.15) * 10.929
            ' Math.Round without a mode rounds a midpoint to the even neighbour, so an exact .5
            ' can round down.
            currentGly = Math.Round(currentGly)
            tabDiabetes.SetData(e.Row, 3, currentGly.ToString)

        ElseIf e.Col = 3 Then
            currentGly = tabDiabetes.GetData(e.Row, e.Col)
            currentGly = currentGly / 10.929 + 2.15
            currentGly = Math.Round(currentGly, 1)
            tabDiabetes.SetData(e.Row, 2, currentGly.ToString)
        ElseIf e.Col = 4 Then
            ' After a remark edit, the rows are sorted ascending by the date in column 1. e.Row is
            ' then resized, and after the sort that index may hold a different row.
            Dim sort As C1.Win.C1FlexGrid.SortFlags = C1.Win.C1FlexGrid.SortFlags.Ascending
            tabDiabetes.Sort(sort, 1)
            tabDiabetes.AutoSizeRow(e.Row)
        End If
    End Sub
    ''' <summary>
    ''' Only when column 1 holds a valid date after the list closes is the table marked for saving.
    ''' </summary>
    Private Sub tabDiabetes_ComboCloseUp(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabDiabetes.ComboCloseUp
        If e.Col = 1 Then
            Dim strDat = tabDiabetes.Item(e.Row, 1)
            If IsDate(strDat) Then
                Dim dt As Date = Nothing
                Dim obDate As Date = (dt.ToShortDateString)
                Dim SelectedCellText As String = (tabDiabetes.Editor.Text)

                dt = CDate(SelectedCellText)
                SaveTabDia = True
            End If
        End If
    End Sub
    Private Sub tabDiabetes_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabDiabetes.AfterRowColChange
        If tabDiabetes.MouseCol = 0 Then
            tabDiabetes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            btnAuswDelDiab.Enabled = True : btnAuswDelDiab.BackColor = Color.LightCoral
            Exit Sub
        End If

        If Not tabEd Then Exit Sub

        If tabDiabetes.Row < 1 Then Exit Sub

        Dim inZeile As Integer = -1
        Dim inSpalte As Integer = -1
        Try
            With Me.tabDiabetes
                inZeile = .Row
                inSpalte = .Col
                If inZeile > 0 Then
                    Select Case inSpalte
                        ' The date column only marks the table as changed. Its combo editor opens
                        ' on its own.
                        Case 1
                            SaveTabDia = True
                        Case 2
                            ' ListBox mode is set before editing starts, so a later click in the
                            ' header column selects whole rows.
                            tabDiabetes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                            .Select(inZeile, inSpalte)
                            .StartEditing(inZeile, inSpalte)
                            Dim strText As String
                            strText = .GetData(inZeile, 2)
                            If Not IsNothing(strText) Then
                                editorZahl.SelectionStart = 0
                                editorZahl.SelectionLength = strText.Length
                            End If
                            SaveTabDia = True

                        Case 3
                            tabDiabetes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                            .Select(inZeile, inSpalte)
                            .StartEditing(inZeile, inSpalte)
                            Dim strText As String
                            strText = .GetData(inZeile, 3)
                            If Not IsNothing(strText) Then
                                editorZahl.SelectionStart = 0
                                editorZahl.SelectionLength = strText.Length
                            End If
                            SaveTabDia = True

                        Case 4
                            .Select(inZeile, inSpalte)
                            .StartEditing(inZeile, inSpalte)
                            ' This does the same as the Nothing guard on the tabZucker remark
                            ' column: a missing remark becomes an empty string before its length
                            ' is read.
                            If .GetData(inZeile, 4) = Nothing Then .SetData(inZeile, 4, "")
                            Dim strText As String
                            strText = .GetData(inZeile, 4)
                            If Not IsNothing(strText) Then
                                editorText.SelectionStart = 0
                                editorText.SelectionLength = strText.Length
                            End If
                            SaveTabDia = True

                    End Select

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            tabEd = False

        End Try
        ' tabEd is cleared whether or not an exception occurred, which also lets
        ' tabDiabetes_SelChange update the buttons again.
        tabEd = False

    End Sub
    ''' <summary>
    ''' While tabEd is set, a cell move caused by editing must not disturb the selection buttons, so
    ''' the handler returns at once.
    ''' </summary>
    Private Sub tabDiabetes_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDiabetes.SelChange

        If tabEd Then Exit Sub


        Dim anzRowSel As Integer = tabDiabetes.Rows.Selected.Count ' Anzahl selektierter Rows ( - 1 wenn Spaltenkopf nicht dabei ist )
        If anzRowSel > 1 Then
            btnSelectedDiab.Enabled = True : btnSelectedDiab.BackColor = Color.LightGreen
            btnPrintNurAusw.Enabled = True : btnPrintNurAusw.BackColor = Color.LightGreen
            btnDiagrNurAusw.Enabled = True : btnDiagrNurAusw.BackColor = Color.LightGreen
            btnAuswDelDiab.Enabled = True : btnAuswDelDiab.BackColor = Color.LightCoral
            ' Mehrere Zeilen wurden markiert
        ElseIf anzRowSel = 1 Then
            btnAuswDelDiab.Enabled = True : btnAuswDelDiab.BackColor = Color.LightCoral
            btnSelectedDiab.Enabled = False : btnSelectedDiab.BackColor = Color.LightGoldenrodYellow
            btnPrintNurAusw.Enabled = False : btnPrintNurAusw.BackColor = Color.LightGoldenrodYellow
            btnDiagrNurAusw.Enabled = False : btnDiagrNurAusw.BackColor = Color.LightGoldenrodYellow
        Else
            btnSelectedDiab.Enabled = False : btnSelectedDiab.BackColor = Color.LightGoldenrodYellow
            btnPrintNurAusw.Enabled = False : btnPrintNurAusw.BackColor = Color.LightGoldenrodYellow
            btnDiagrNurAusw.Enabled = False : btnDiagrNurAusw.BackColor = Color.LightGoldenrodYellow
            btnAuswDelDiab.Enabled = False : btnAuswDelDiab.BackColor = Color.LightGoldenrodYellow
        End If

    End Sub



    ''' <summary>
    ''' The handler makes every data row visible again and clears the selection. It then resets the
    ''' evaluation buttons and the remark filter text. onlyAusw and duUAusw go back to their "all
    ''' rows" state before DurchschnZucker recalculates and AlternateStyleZuck restyles the grid.
    ''' </summary>
    Private Sub btnZuckAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZuckAlle.Click
        ' alle löschen
        onlyAusw = False
        duUAusw = 0

        Dim RowInd As Integer
        ' Redraw is turned off during the loop, so the grid repaints once instead of once per row.
        tabZucker.Redraw = False

        For RowInd = 1 To tabZucker.Rows.Count - 1
            tabZucker.Rows(RowInd).Visible = True
            tabZucker.Rows(RowInd).Selected = False
        Next
        tabZucker.Redraw = True

        btnZuckAlle.Enabled = False : btnZuckAlle.BackColor = Color.LightGoldenrodYellow
        btnSelectedZ.BackColor = Color.LightGoldenrodYellow
        btnSelectedZ.Enabled = False
        btnPrintAuswZ.Enabled = False : btnPrintAuswZ.BackColor = Color.LightGoldenrodYellow
        btnDiagrAuswZ.Enabled = False : btnDiagrAuswZ.BackColor = Color.LightGoldenrodYellow
        btnAnzAusw.Visible = False
        cboAnmZucker.Text = "Filter Anmerkung"

        DurchschnZucker()

        AlternateStyleZuck()
    End Sub

    ''' <summary>
    ''' onlyAusw is set before both calls so they can read it. It stays set afterwards until
    ''' btnZuckAlle_Click resets it.
    ''' </summary>
    Private Sub btnPrintAuswZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAuswZ.Click
        onlyAusw = True
        btnSelectedZ_Click(Nothing, Nothing)

        tlbPrintZucker_Click(Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' Rows.Count includes header row 0. With header plus five data rows the count is 6 and the
    ''' entry is refused, so at most five values can be stored.
    ''' </summary>
    Private Sub btnHbA1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHbA1c.Click
        If tabDiabetes.Rows.Count > 5 Then
            MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", _
                                      "Einschränkung DEMO - Version", MessageBoxButtons.OK, _
                                      MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, _
                                      MessageBoxOptions.DefaultDesktopOnly, False)
            frmInfo.ShowDialog()
            Exit Sub
        End If

        Dim inIndex As Integer = 0
        Dim DatHba1c As Date = Me.DateHbA1c.Value
        ' Converting through the short date string drops the time part of the picker value, so
        ' sorting by column 1 compares whole days.
        Dim datumKurz As Date = CDate(DatHba1c.ToShortDateString)
        Dim datumDeu As Date = Now

        Try
            If Me.txtHba1c.Text = "0" Then
                MessageBox.Show("Geben Sie im Eingabefeld [Zuckerwert] einen Wert ein !  ", "Zuckerwerte eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtHba1c.Focus()
                Exit Sub
            End If

            With tabDiabetes 
                ' A grid with only the header gets its first data row here.
                If .Rows.Count = 1 Then .Rows.Count += 1

                'Zuckerwerte
                If .GetData(.Rows.Count - 1, 2) <> 0 Then
                    ' A new row is added only when the last row already holds a value. A last row
                    ' with 0 in column 2 is reused instead.
                    .Rows.Count += 1
                End If

                If .Rows.Count > 1 Then
                    inIndex = .Rows.Count - 1
                    .SetData(inIndex, 1, datumKurz)
                    ' The text boxes are written as typed, for example "6,5" and "48", so the grid
                    ' holds the same text the user saw.
                    .SetData(inIndex, 2, txtHba1c.Text)
                    .SetData(inIndex, 3, txtInMmol.Text)
                    If txtAnmHbA1c.Text = Nothing Then Me.txtAnmHbA1c.Text = ""
                    .SetData(inIndex, 4, Me.txtAnmHbA1c.Text)
                End If

                ' The cursor moves to the new row only when at least two data rows exist.
                If .Rows.Count > 2 Then .Row = .Rows.Count - 1
            End With
            ' The button stays off until a key in txtHba1c or txtAnmHbA1c enables it again, so one
            ' click cannot add the same value twice.
            btnHbA1c.Enabled = False
            btnHbA1c.BackColor = Color.WhiteSmoke
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Eingabe HbA1c Werte " & ex.Message)
        End Try

        ' Columns 1 to 3 are fitted to their content with 22 pixels of extra space.
        tabDiabetes.AutoSizeCols(1, 3, 22)
        Dim sort As C1.Win.C1FlexGrid.SortFlags = C1.Win.C1FlexGrid.SortFlags.Ascending
        ' The sort and save run even if the Try block failed, so the file always reflects the grid
        ' as it is now.
        tabDiabetes.Sort(sort, 1)
        SaveTabHbA1c()
        ' The entry fields are reset to their placeholders for the next value, and focus goes back
        ' to the date picker.
        Me.txtHba1c.Text = "0"
        txtInMmol.Text = "0"
        txtAnmHbA1c.Text = " "
        Me.DateHbA1c.Focus()

    End Sub

    ''' <summary>
    ''' Empty rows are removed first. Then the whole grid is written as tab-separated Unicode text
    ''' to GlobalModGiro.PfadTabHbA1c. A write error is only shown in a message box and is not
    ''' passed on to the caller.
    ''' </summary>
    Private Sub SaveTabHbA1c()
        '-------------------------------------------------  
        ' speichern

        ' entfernen von leeren Zeilen 
        Dim lastRow As Integer
        Dim RowInd As Integer
        With Me.tabDiabetes
            .Refresh()

            lastRow = .Rows.Count - 1
            .Redraw = False
            ' Row 1 is never removed, since the loop stops at 2. Rows with 0 in column 2 count as
            ' empty and are dropped.
            For RowInd = lastRow To 2 Step -1
                ' The loop runs from the last row down, so a removal never shifts a row that is
                ' still to be checked.
                If Me.tabDiabetes.Item(RowInd, 2) = 0 Then
                    .RemoveItem(RowInd)
                End If
            Next
            .Redraw = True

            Try
                .SaveGrid(GlobalModGiro.PfadTabHbA1c, _
                C1.Win.C1FlexGrid.FileFormatEnum.TextTab, _
                 C1.Win.C1FlexGrid.FileFlags.None, _
                System.Text.Encoding.Unicode)

            Catch ex As Exception
                MessageBox.Show("Fehler bei speichern der Tabelle HbA1c - Werte" & ex.Message)
            End Try

        End With



    End Sub

    Private Sub dateHbA1c_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateHbA1c.CloseUp
        ' Focus nach Datumseingabe auf Zucker
        txtHba1c.Focus()
    End Sub

    ''' <summary>
    ''' SuppressKeyPress keeps Enter from reaching the picker. Enter therefore only moves focus to
    ''' the value field.
    ''' </summary>
    Private Sub dateHbA1c_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHbA1c.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True

            txtHba1c.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The column 3 value is recalculated on every key release. Example: "6,5" read with a comma
    ''' decimal separator gives (6.5 − 2.15) × 10.929 = 47.54, shown as 48.
    ''' </summary>
    Private Sub txtHba1c_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHba1c.KeyUp
        ' Zucker in mmol/l berechnen
        If Not IsNumeric(txtHba1c.Text) Then Exit Sub
        If txtHba1c.Text = "0" Then Exit Sub
        Dim hba1cWert As Double = txtHba1c.Text
        hba1cWert = (hba1cWert - 2.15) * 10.929
        Me.txtInMmol.Text = Math.Round(hba1cWert).ToString
    End Sub


    Private Sub txtHba1c_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHba1c.LostFocus
        ' IsNumeric is False for empty text too, so leaving the field empty also shows the message
        ' and puts back "0".
        If Not IsNumeric(Me.txtHba1c.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            Me.txtHba1c.Text = "0"
            Exit Sub
        End If
        If Me.txtHba1c.Text = "" Or Me.txtHba1c.Text = Nothing Then Me.txtHba1c.Text = "0"
        If Not IsNumeric(Me.txtHba1c.Text) Then Me.txtHba1c.Text = "0"
    End Sub

    ''' <summary>
    ''' The whole text is selected on entry, so the first digit typed replaces the "0" placeholder.
    ''' </summary>
    Private Sub txtHba1c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHba1c.GotFocus
        Me.txtHba1c.SelectionStart = 0
        Me.txtHba1c.SelectionLength = Me.txtHba1c.TextLength
    End Sub

    Private Sub txtHba1c_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHba1c.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True

            Me.txtAnmHbA1c.Focus()
        End If
    End Sub

    ''' <summary>
    ''' As in the grid, a period becomes a comma. Digits, backspace, minus and comma pass through,
    ''' and each one re-enables btnHbA1c. Every other key is swallowed.
    ''' </summary>
    Private Sub txtHba1c_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHba1c.KeyPress
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ","

        Dim i As Integer = Asc(e.KeyChar)
        ' nur 0-9 (Ziffern) und Komma
        If i >= 48 AndAlso i <= 57 _
        OrElse i = 8 OrElse i = 45 OrElse i = 44 OrElse i = 46 Then
            ' ok
            btnHbA1c.Enabled = True
            btnHbA1c.BackColor = Color.LightGreen
        Else
            ' Taste unterdrücken
            e.Handled = True
        End If

    End Sub
    Private Sub txtAnmHbA1c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnmHbA1c.GotFocus
        Me.txtAnmHbA1c.SelectionStart = 0
        Me.txtAnmHbA1c.SelectionLength = Me.txtAnmHbA1c.TextLength
    End Sub
    ''' <summary>
    ''' Any key, including Enter, re-enables the add button. Enter then moves focus onto it, so a
    ''' further Enter can press it.
    ''' </summary>
    Private Sub txtAnmHbA1c_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnmHbA1c.KeyDown
        btnHbA1c.Enabled = True
        btnHbA1c.BackColor = Color.LightGreen
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnHbA1c.Focus()
        End If

    End Sub

    Private Sub txtAnmHbA1c_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnmHbA1c.KeyPress

        ' keine " in der Anmerkung erlaubt
        If Asc(e.KeyChar) = 34 Then e.KeyChar = ""

        ' wenn Anmerkung geändert, btn für RowChanges wieder erlauben
        btnHbA1c.Enabled = True
        ' Every key press in the remark, even a replaced quote, enables the button again, so a
        ' changed remark can be added.
        btnHbA1c.BackColor = Color.LightGreen

    End Sub
    ''' <summary>
    ''' A mouse click places the caret after GotFocus has run, which would undo its selection.
    ''' Selecting again here keeps the whole remark selected.
    ''' </summary>
    Private Sub txtAnmHbA1c_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAnmHbA1c.MouseClick
        Me.txtAnmHbA1c.SelectionStart = 0
        Me.txtAnmHbA1c.SelectionLength = Me.txtAnmHbA1c.TextLength
    End Sub

End Class
