' Handles keyboard, menu and button events for the lab, blood-pressure and medication grids of
' frmMediDatErf. The medication entry fields are filled in a fixed order by Enter, and any
' keystroke in them enables and highlights btnMedikamente. btnMedikamente then writes one row into
' tabMedikPlusN or tabMedik, depending on nachts, and resets the fields. Grid selection handlers
' enable or disable the delete, insert, evaluation and print buttons. The SaveLabor, SaveMed and
' SaveMedPlus flags are set wherever grid content is edited, added or removed.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters keys typed while a lab cell is being edited; setting e.Handled discards the key. Row
    ''' 1 is exempt from any filtering, and columns below 5 accept every key without setting
    ''' SaveLabor.
    ''' </summary>
    Private Sub tabLabor_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles tabLabor.KeyPressEdit
        Dim ua As Integer
        Dim ub As Integer
        If e.Row = 1 Then Return
        ' Value columns accept only digits, backspace, comma, minus and period, so a typed "7,5"
        ' passes but "a" is dropped.
        If e.Col > 5 Then 'und kleiner  9
            Select Case Asc(e.KeyChar)
                Case 44, 45, 46 ' , - .
                    SaveLabor = True
                Case 8, 48 To 57 'Backsp und Ziffern
                    SaveLabor = True
                Case Else
                    e.Handled = True
            End Select
        ElseIf e.Col = 5 Then 'Labordatum
            ' The date column also accepts space and the angle brackets, besides digits, backspace
            ' and the separators.
            Select Case Asc(e.KeyChar)
                Case 32, 44, 45, 46, 60, 62
                    SaveLabor = True
                Case 8, 48 To 57 'Backsp und Ziffern
                    SaveLabor = True
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub mnuKuerzelOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKuerzelOnOff.Click
        ' Toggles the short-name column. The menu check mirrors its visibility, and the button
        ' turns Linen while the column is hidden.
        tabLabor.Cols(3).Visible = Not tabLabor.Cols(3).Visible
        mnuKuerzelOnOff.Checked = tabLabor.Cols(3).Visible
        If tabLabor.Cols(3).Visible = False Then
            btnKuerzel.BackColor = Color.Linen
        Else
            btnKuerzel.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub mnuEinheitOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinheitOnOff.Click
        ' Same toggle pattern as the short-name column, applied to the unit column 4.
        tabLabor.Cols(4).Visible = Not tabLabor.Cols(4).Visible
        mnuEinheitOnOff.Checked = tabLabor.Cols(4).Visible
        If tabLabor.Cols(4).Visible = False Then
            btnEinheit.BackColor = Color.Linen
        Else
            btnEinheit.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub mnuSpTageszeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpTageszeit.Click
        ' Flips column 7 of the blood-pressure grid and keeps the menu check equal to its
        ' visibility.
        tabBlutdruck.Cols(7).Visible = Not tabBlutdruck.Cols(7).Visible
        mnuSpTageszeit.Checked = tabBlutdruck.Cols(7).Visible
    End Sub

    Private Sub mnuSpAnm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpAnm.Click
        ' Flips column 8 of the blood-pressure grid, same pattern as column 7.
        tabBlutdruck.Cols(8).Visible = Not tabBlutdruck.Cols(8).Visible
        mnuSpAnm.Checked = tabBlutdruck.Cols(8).Visible
    End Sub

    'Medikamentenuebernahme
    Private Sub btnMedikamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMedikamente.Click
        ' Demo limit on the grid chosen by nachts. Row 0 is the header, so a count of 6 (header
        ' plus five rows) rejects the entry before anything is written.
        If If(nachts, tabMedikPlusN, tabMedik).Rows.Count > 5 Then
            MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", _
                            "Einschränkung DEMO - Version", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button1, _
                            MessageBoxOptions.DefaultDesktopOnly, False)
            frmInfo.ShowDialog()
            Exit Sub
        End If
        Dim nRow As Integer = 0

        ' Night grid layout: name 1, active ingredient 2, four dose columns 3 to 6, interval 7,
        ' remark 8, columns 9 to 11 from txtMedAnw, txtPreis and txtZuz.
        If nachts = True Then 'aktuellen Grid verwenden tabMedikPlusN
            Try
                ' A blank or single-space name aborts before any row is touched. The entry fields
                ' are then left as they are, because the reset at the end is skipped.
                If txtMedikament.Text = "" Or txtMedikament.Text = " " Then
                    MessageBox.Show("Geben Sie im Eingabefeld [Medikament] einen Wert ein !  ", "Medizinplan anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtMedikament.Focus()
                    Exit Sub
                End If
                btnMedikamente.BackColor = Color.WhiteSmoke
                With tabMedikPlusN
                    'wenn leer dann Eintrag sonst neue Zeile
                    If .Rows.Count = 1 Then .Rows.Count = .Rows.Count + 1
                    ' A row holding only the header gets one empty row. A new row is appended only
                    ' if the last row already has a name, so a blank last row is reused.
                    If .GetData(.Rows.Count - 1, 1) <> "" Then .Rows.Count = .Rows.Count + 1
                    If .Rows.Count > 1 Then
                        nRow = .Rows.Count - 1
                        .SetData(nRow, 1, txtMedikament.Text)
                        .SetData(nRow, 2, txtWirkstoff.Text)
                        ' A dose is written only when its amount is not "0", as amount, space and
                        ' unit. For example, "1" with "Stck" becomes "1 Stck". With "0" the cell
                        ' keeps its previous content, which is empty on a new row.
                        If txtMedMo.Text <> "0" Then
                            .SetData(nRow, 3, txtMedMo.Text & " " & cboDosisMo.Text)
                        End If
                        If txtMedMi.Text <> "0" Then
                            .SetData(nRow, 4, txtMedMi.Text & " " & cboDosisMi.Text)
                        End If
                        If txtMedAb.Text <> "0" Then
                            .SetData(nRow, 5, txtMedAb.Text & " " & cboDosisAb.Text)
                        End If
                        If txtMedNa.Text <> "0" Then
                            .SetData(nRow, 6, txtMedNa.Text & " " & cboDosisNa.Text)
                        End If

                        .SetData(nRow, 7, cboIntervall.Text)

                        If txtMedAnm.Text = vbNullString Then txtMedAnm.Text = ""
                        .SetData(nRow, 8, txtMedAnm.Text)
                        .SetData(nRow, 9, txtMedAnw.Text)
                    End If
                    ' Price and co-payment are written outside the inner If. The code above always
                    ' leaves at least two rows, so nRow points at the new row here.
                    .SetData(nRow, 10, txtPreis.Text)
                    .SetData(nRow, 11, txtZuz.Text)
                    'Zeiger auf letzte Zeile positionieren
                    If .Rows.Count > 1 Then .Row = .Rows.Count - 1
                End With
                ' Marks the night plan as changed. This is reached only if no exception occurred
                ' while writing.
                SaveMedPlus = True
            Catch ex As Exception
                MessageBox.Show("Fehler in Modul Eingabe Medikamentenplan " & ex.Message)
            End Try
            ' Sizes columns 1 to 9 with 10 extra pixels. Price and co-payment, columns 10 and 11,
            ' keep their width. This also runs after a caught error, as does the field reset
            ' below.
            tabMedikPlusN.AutoSizeCols(1, 9, 10)
            'Zeiger auf letzte Zeile positionieren
            If tabMedikPlusN.Rows.Count > 1 Then tabMedikPlusN.Row = tabMedikPlusN.Rows.Count - 1
        Else 'aktuellen Grid verwenden tabMedik
            ' Day grid has no night dose column: interval 6, remark 7, columns 8 to 10 from
            ' txtMedAnw, txtPreis and txtZuz. txtMedNa is not used in this branch.
            Try
                If txtMedikament.Text = "" Or txtMedikament.Text = " " Then
                    MessageBox.Show("Geben Sie im Eingabefeld [Medikament] einen Wert ein !  ", "Medizinplan anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtMedikament.Focus()
                    Exit Sub
                End If
                btnMedikamente.BackColor = Color.WhiteSmoke
                With tabMedik
                    'wenn leer dann Eintrag sonst neue Zeile
                    If .Rows.Count = 1 Then .Rows.Count = .Rows.Count + 1
                    ' Same reuse-or-append rule as the night grid: a new row is added only when
                    ' the last row already has a name.
                    If .GetData(.Rows.Count - 1, 1) <> "" Then .Rows.Count = .Rows.Count + 1
                    If .Rows.Count > 1 Then
                        nRow = .Rows.Count - 1
                        .SetData(nRow, 1, txtMedikament.Text)
                        .SetData(nRow, 2, txtWirkstoff.Text)
                        If txtMedMo.Text <> "0" Then
                            .SetData(nRow, 3, txtMedMo.Text & " " & cboDosisMo.Text)
                        End If
                        If txtMedMi.Text <> "0" Then
                            .SetData(nRow, 4, txtMedMi.Text & " " & cboDosisMi.Text)
                        End If
                        If txtMedAb.Text <> "0" Then
                            .SetData(nRow, 5, txtMedAb.Text & " " & cboDosisAb.Text)
                        End If

                        .SetData(nRow, 6, cboIntervall.Text)

                        If txtMedAnm.Text = vbNullString Then txtMedAnm.Text = ""
                        .SetData(nRow, 7, txtMedAnm.Text)
                        .SetData(nRow, 8, txtMedAnw.Text)
                    End If
                    .SetData(nRow, 9, txtPreis.Text)
                    .SetData(nRow, 10, txtZuz.Text)
                    'Zeiger auf letzte Zeile positionieren
                    If .Rows.Count > 1 Then .Row = .Rows.Count - 1
                End With
                SaveMed = True
            Catch ex As Exception
                MessageBox.Show("Fehler in Modul Eingabe Medikamentenplan " & ex.Message)
            End Try
            ' Autosizes columns 1 to 8. Price and co-payment keep their width.
            tabMedik.AutoSizeCols(1, 8, 10)
            'Zeiger auf letzte Zeile positionieren
            If tabMedik.Rows.Count > 1 Then tabMedik.Row = tabMedik.Rows.Count - 1
        End If
        'Eingabefelder leeren Focus setzen 
        txtMedikament.Text = ""
        txtWirkstoff.Text = ""
        ' Resets the amounts to "0" and the units to "Stck". The "0" matches the skip test above,
        ' so doses left untouched stay empty in the next row.
        txtMedMo.Text = "0"
        txtMedMi.Text = "0"
        txtMedAb.Text = "0"
        cboIntervall.Text = "Täglich"
        cboDosisMo.Text = "Stck"
        cboDosisMi.Text = "Stck"
        cboDosisAb.Text = "Stck"
        cboDosisNa.Text = "Stck"
        txtMedAnm.Text = ""
        txtMedNa.Text = "0"
        txtMedAnw.Text = ""
        txtMedikament.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ProgrammBeenden()

    End Sub

    Private Sub tabMedik_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabMedik.AfterRowColChange
        ' A click in the row-header column switches to list-box selection, which allows multi-row
        ' selection, and enables delete and insert. Any other cell opens an editor, but only while
        ' MedikEd is set.
        If tabMedik.MouseCol = 0 Then
            tabMedik.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            btnDelMedikament.Enabled = True
            btnInsertRowMed.Enabled = True
            btnDelMedikament.BackColor = Color.LightCoral
        Else
            If MedikEd = False Then 'nur Editors wenn erlaubt
                Exit Sub
            End If
            If tabMedik.Row < 1 Then Exit Sub
            Dim rw As Integer = -1
            Dim cl As Integer = -1
            Dim tx As String = ""
            Try
                With tabMedik
                    rw = .Row
                    cl = .Col
                    If rw > 0 Then
                        ' Columns above 8 (price and co-payment in the day layout) use
                        ' editorPreis, all others editorMePl. The editor's text is fully selected
                        ' so typing replaces the old value.
                        If cl > 8 Then
                            .Cols(cl).Editor = editorPreis
                            .Select(rw, cl)
                            .StartEditing(rw, cl)
                            tx = .GetData(rw, cl)
                            If IsNothing(tx) = False Then
                                editorPreis.SelectionStart = 0
                                editorPreis.SelectionLength = tx.Length
                            End If
                        Else
                            .Cols(cl).Editor = editorMePl
                            .Select(rw, cl)
                            .StartEditing(rw, cl)
                            tx = .GetData(rw, cl)
                            If IsNothing(tx) = False Then
                                editorMePl.SelectionStart = 0
                                editorMePl.SelectionLength = tx.Length
                            End If
                        End If
                        ' The plan counts as changed as soon as an editor is opened, even if
                        ' nothing is typed.
                        SaveMed = True
                    End If
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub tabMedik_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tabMedik.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' Delete outside edit mode clears only the cursor cell, not every selected row.
            tabMedik(tabMedik.Row, tabMedik.Col) = ""
            SaveMed = True
        End If
    End Sub

    Private Sub tabMedik_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles tabMedik.KeyDownEdit
        ' Navigation keys (Enter, Tab, arrows) leave SaveMed untouched. Any other key while
        ' editing marks the plan as changed.
        If e.KeyCode = Keys.Enter Then Exit Sub

        If e.KeyCode = Keys.Tab Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Right Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Left Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Up Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Down Then
            Exit Sub
        Else
            SaveMed = True
        End If
    End Sub

    Private Sub tabMedik_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMedik.SelChange
        ' Skipped while plan editing is active, so the button states set by AfterRowColChange are
        ' kept. It reacts only to tabMedik, not the night grid.
        If MedikEd = True Then Exit Sub 'Medikamentenplan ändern ist aktiv
        Dim i As Integer

        i = tabMedik.Rows.Selected.Count
        ' Several selected rows enable evaluation, print and delete. In that case btnInsertRowMed
        ' keeps its previous state.
        If i > 1 Then
            btnTabMediAusw.Enabled = True
            btnTabMediAusw.BackColor = Color.LightGreen
            btnDelMedikament.Enabled = True
            btnDelMedikament.BackColor = Color.LightCoral
            btnPrintAusw.Enabled = True
            btnPrintAusw.BackColor = Color.LightGreen
        ElseIf i = 1 Then
            btnDelMedikament.Enabled = True
            btnInsertRowMed.Enabled = True
            btnDelMedikament.BackColor = Color.LightCoral
            btnTabMediAusw.Enabled = False
            btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
            btnPrintAusw.Enabled = False
            btnPrintAusw.BackColor = Color.LightGoldenrodYellow
        Else
            btnDelMedikament.Enabled = False
            btnInsertRowMed.Enabled = False
            btnDelMedikament.BackColor = Color.LightGoldenrodYellow
            btnTabMediAusw.Enabled = False
            btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
            btnPrintAusw.Enabled = False
            btnPrintAusw.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rows of the grid chosen by nachts after a Yes/No confirmation. It needs
    ''' at least one data row and a non-empty selection.
    ''' </summary>
    Private Sub btnDelMedikament_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelMedikament.MouseClick
        'löscht die ausgewählten Zeilen aus dem Medikamentenplan
        If nachts = True Then
            With tabMedikPlusN
                If .Rows.Count < 2 Then Exit Sub
                If .Rows.Selected.Count = 0 Then Exit Sub
                If MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & vbCrLf & _
                    "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", _
                    "Zeile löschen", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

                ' Removes each selected row. Because the plan is then flagged dirty, the deletion
                ' is carried into the next save.
                For Each selRow As Row In .Rows.Selected
                    .Rows.Remove(selRow)
                Next

                SaveMedPlus = True
            End With
        Else
            With tabMedik
                If .Rows.Count < 2 Then Exit Sub
                If .Rows.Selected.Count = 0 Then Exit Sub
                If MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & vbCrLf & _
                    "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", _
                    "Zeile löschen", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

                For Each selRow As Row In .Rows.Selected
                    .Rows.Remove(selRow)
                Next

                SaveMed = True
            End With
        End If
        ' The selection is gone after the delete, so every selection-dependent button is disabled.
        ' This also covers the night grid, which SelChange does not handle.
        btnTabMediAusw.Enabled = False
        btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
        btnDelMedikament.Enabled = False
        btnInsertRowMed.Enabled = False
        btnDelMedikament.BackColor = Color.LightGoldenrodYellow
        btnPrintAusw.Enabled = False
        btnPrintAusw.BackColor = Color.LightGoldenrodYellow
    End Sub

    ''' <summary>
    ''' Selects the whole text on focus, so typing replaces the previous entry.
    ''' </summary>
    Private Sub txtMedikament_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedikament.GotFocus
        txtMedikament.SelectionStart = 0
        txtMedikament.SelectionLength = txtMedikament.TextLength
    End Sub

    ''' <summary>
    ''' Enter is suppressed and moves focus along the chain name, ingredient, morning amount and
    ''' unit, midday amount and unit, evening amount and unit, then the night amount.
    ''' </summary>
    Private Sub txtMedikament_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedikament.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtWirkstoff.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any key typed in an entry field enables and highlights the apply button.
    ''' </summary>
    Private Sub txtMedikament_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedikament.KeyPress
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    Private Sub txtWirkstoff_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWirkstoff.GotFocus
        txtWirkstoff.SelectionStart = 0
        txtWirkstoff.SelectionLength = txtWirkstoff.TextLength
    End Sub

    Private Sub txtWirkstoff_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWirkstoff.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedMo.Focus()
        End If
    End Sub

    Private Sub txtWirkstoff_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWirkstoff.KeyPress
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Full selection lets the default "0" be overwritten by simply typing a number.
    ''' </summary>
    Private Sub txtMedMo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedMo.GotFocus
        txtMedMo.SelectionStart = 0
        txtMedMo.SelectionLength = txtMedMo.TextLength
    End Sub

    Private Sub txtMedMo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedMo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cboDosisMo.Focus()
        End If
    End Sub

    Private Sub txtMedMo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedMo.KeyPress
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    Private Sub txtMedMi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedMi.GotFocus
        txtMedMi.SelectionStart = 0
        txtMedMi.SelectionLength = txtMedMi.TextLength
    End Sub

    Private Sub txtMedMi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedMi.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cboDosisMi.Focus()
        End If
    End Sub

    Private Sub txtMedMi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedMi.KeyPress
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    Private Sub cboDosisMo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDosisMo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedMi.Focus()
        End If
    End Sub

    Private Sub txtMedAb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedAb.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cboDosisAb.Focus()
        End If
    End Sub

    Private Sub txtMedAb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedAb.KeyPress
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    Private Sub txtMedAb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedAb.GotFocus
        txtMedAb.SelectionStart = 0
        txtMedAb.SelectionLength = txtMedAb.TextLength
    End Sub

    Private Sub cboDosisMi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDosisMi.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedAb.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the interval box jumps to txtMedAnw.
    ''' </summary>
    Private Sub cboIntervall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboIntervall.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedAnw.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last step of the dose chain: Enter after the evening unit goes to the night amount field.
    ''' </summary>
    Private Sub cboDosisAb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDosisAb.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedNa.Focus()
        End If
    End Sub

End Class
