Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports C1.Win.C1Chart
Imports System.Drawing.Imaging


Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region "Variablen"

    Public WithEvents txtMedNa As System.Windows.Forms.TextBox
    Public WithEvents lblNachts As System.Windows.Forms.Label

#End Region

#Region "Massnahmen an Tabellen"


    ''' <summary>
    ''' Wechselt den Haken im Spezialfeld von Gewicht
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSpGew_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSpGew.MouseClick
        ' MouseClick fires after the check state has toggled, so the column follows the new state.
        ' Toggling with the keyboard does not raise MouseClick.
        tabBlutdruck.Cols(6).Visible = chkSpGew.Checked
    End Sub

    ''' <summary>
    ''' Wechselt den Haken im Spezialfeld von Konzentration 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkSpAnm_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSpAnm.MouseClick
        tabBlutdruck.Cols(8).Visible = chkSpAnm.Checked
    End Sub

    ''' <summary>
    ''' Hochklappen der ausewählten Zeile
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' 
    Private Sub tabMedik_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabMedik.AfterResizeColumn
        Dim n As Integer
        'Hochklappen der Höhe wenn Spalte Wirkung vergrößert wird  - ca 300 und aufwärts
        If e.Col = 8 Then
            ' WordWrap is switched on for column 8 or 7 only once that column is resized. Every
            ' data row from 1 is then sized to its wrapped height, and row 0, the header, is left
            ' alone.
            tabMedik.Cols(8).StyleDisplay.WordWrap = True
            n = 0
            For n = 1 To tabMedik.Rows.Count - 1
                tabMedik.AutoSizeRow(n)
            Next
        ElseIf e.Col = 7 Then
            'Hochklappen der Höhe wenn Spalte Wirkung vergrößert wird  önnte kleiner beginnen als 300 - mit 170 oder 200 einstellen je nach grösserem Text
            tabMedik.Cols(7).StyleDisplay.WordWrap = True
            n = 0
            For n = 1 To tabMedik.Rows.Count - 1
                tabMedik.AutoSizeRow(n)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Zeitangaben ändern rsp. wieder ausblenden
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboMoMiAb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMoMiAb.LostFocus
        ' The three fixed words are compared case-sensitively, and anything else must pass IsDate,
        ' which accepts a full date as well as a time. Only a typed value that passes sets
        ' newEintr. Invalid text is replaced by "Morgens" and focus returns to the box.
        If cboMoMiAb.Text = "Morgens" Or cboMoMiAb.Text = "Mittags" Or cboMoMiAb.Text = "Abends" Then
            'nothing 
        ElseIf Not IsDate(cboMoMiAb.Text) Then
            MessageBox.Show("Bitte wählen Sie aus der Liste aus oder geben Sie eine gültige Uhrzeit  zum Beispiel   [12:30]   ein!")
            cboMoMiAb.Text = "Morgens"
            cboMoMiAb.Focus()
        Else
            newEintr = True
        End If
    End Sub
    ''' <summary>
    ''' Spalte Menge verschieben Labor
    ''' </summary>
    '''

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Dim i, m As Integer
        Dim antw As DialogResult
        ' Don't let the user move a fixed
        ' row or column out of place...

        antw = MessageBox.Show("Soll die ausgewählte Spalte wirklich verschoben werden?", "Spalte verschieben", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If antw = Windows.Forms.DialogResult.Yes Then


            i = 0
            m = 0
            m = tabLabor.Cols.Count - 1
            ' Columns up to 5 are never moved, and a selected column beyond 5 goes to the last
            ' position. SaveLabor is set on Yes even when nothing moved.
            If tabLabor.ColSel > 5 Then i = tabLabor.ColSel
            If i > 0 Then tabLabor.Cols(i).Move(m)

            SaveLabor = True
        End If
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        ' sender and e are passed as Nothing.
        btnEingUebernehmen_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Umschalten zwischen verschiedenen Arten der Tabelle Medikamente
    ''' </summary>
    ''' <remarks>  Medikamente - Nachts 
    ''' 
    ''' </remarks>
    Public Sub UmschaltenSpNachts()
        ' nachts decides both which night controls are shown and which plan grid is set up and
        ' loaded.
        lblNachts.Visible = nachts
        txtMedNa.Visible = nachts
        cboDosisNa.Visible = nachts

        If nachts Then
            TabMediPlusNachtsEinr()
            LadeTabMedikPlusN()


            'Daten aus Tabelle übertragen und damit die Tabelle mit PlusN auffüllen
            Dim i As Integer
            Dim j As Integer

            i = 0
            j = 0
            ' The copy is only offered when tabMedik holds at least one data row besides the
            ' header.
            If tabMedik.Rows.Count > 1 Then

                If MessageBox.Show("Es wird eine Tabelle mit zusätzlicher Spalte für Medikamente Nachts angelegt." & vbCrLf _
                & "Sollen die Werte aus der vorhandenen Tabelle übernommen werden?", "Spalte Nachts hinzufügen", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                    Try
                        With tabMedikPlusN
                            j = .Rows.Count - 1
                            i = .Rows.Count
                            ' Appends after the rows LadeTabMedikPlusN already loaded. j is the
                            ' last existing row, and the new count is tabMedik's count plus j.
                            ' Example: 3 rows here (header plus 2) and 4 in tabMedik give j = 2
                            ' and 6 rows; source rows 1 to 3 land on rows 3 to 5. A row beyond
                            ' row 5 stops the copy at the DEMO limit.
                            .Rows.Count = tabMedik.Rows.Count + j
                            For i = 1 To tabMedik.Rows.Count - 1
                                If i >= tabMedik.Rows.Count Then Exit For
                                If i + j > 5 Then
                                    .Rows.Count = i + j
                                    MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", _
                                                    "Einschränkung DEMO - Version", _
                                                    MessageBoxButtons.OK, _
                                                    MessageBoxIcon.Exclamation, _
                                                    MessageBoxDefaultButton.Button1, _
                                                    MessageBoxOptions.DefaultDesktopOnly, False)
                                    frmInfo.ShowDialog()
                                    Exit For
                                End If

                                .SetData(i + j, 1, tabMedik.GetData(i, 1))
                                .SetData(i + j, 2, tabMedik.GetData(i, 2))
                                .SetData(i + j, 3, tabMedik.GetData(i, 3))
                                .SetData(i + j, 4, tabMedik.GetData(i, 4))
                                .SetData(i + j, 5, tabMedik.GetData(i, 5))
                                ' Column 6 is the night dose column and is filled with a single
                                ' space, so tabMedik columns 6 to 10 shift one to the right into 7
                                ' to 11.
                                .SetData(i + j, 6, " ")
                                .SetData(i + j, 7, tabMedik.GetData(i, 6))
                                .SetData(i + j, 8, tabMedik.GetData(i, 7))
                                .SetData(i + j, 9, tabMedik.GetData(i, 8))
                                .SetData(i + j, 10, tabMedik.GetData(i, 9))
                                .SetData(i + j, 11, tabMedik.GetData(i, 10))
                            Next
                        End With
                    Catch ex As Exception
                        ' A failure partway through leaves the rows copied so far in place.
                        MessageBox.Show("Fehler beim Anlegen der Tabelle   " & ex.Message)
                    End Try
                End If
            End If
            ' Set whenever the night plan is chosen, even when the copy was declined or nothing
            ' was copied.
            SaveMedPlus = True
        Else
            ' Nothing is copied back from tabMedikPlusN, and the message only appears when that
            ' grid has data rows.
            If tabMedikPlusN.Rows.Count > 1 Then
                MessageBox.Show("Es auf die vorhandene Tabelle ohne zusätzliche Spalte für Medikamente [Nachts] gewechselt." & vbCrLf _
                                & "Daten aus der Tabelle mit Spalte [Nachts] werden dabei nicht übernommen!?")
            End If
            TabMediPlanEinrichten()
            LadeTabMedik()
        End If

    End Sub


    ''' <summary>
    ''' Hochklappen der Zeile   MedikPlus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tabMedikPlusN_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabMedikPlusN.AfterResizeColumn
        Dim n As Integer
        'Hochklappen der Höhe wenn Spalte Wirkung vergrößert wird  - ca 300 und aufwärts
        If e.Col = 9 Then
            tabMedikPlusN.Cols(9).StyleDisplay.WordWrap = True
            n = 0
            For n = 1 To tabMedikPlusN.Rows.Count - 1
                tabMedikPlusN.AutoSizeRow(n)
            Next
        ElseIf e.Col = 8 Then
            'Hochklappen der Höhe wenn Spalte Wirkung vergrößert wird  önnte kleiner beginnen als 300 - mit 170 oder 200 einstellen je nach grösserem Text
            tabMedikPlusN.Cols(8).StyleDisplay.WordWrap = True
            n = 0
            For n = 1 To tabMedikPlusN.Rows.Count - 1
                tabMedikPlusN.AutoSizeRow(n)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Wechsel der Zelle
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tabMedikPlusN_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabMedikPlusN.AfterRowColChange
        Dim rOld, cOld As Integer
        Dim tmp As String
        ' MouseCol is the column under the mouse, not the new current column, so this branch
        ' depends on where the pointer rests. Clicking the row header column switches to ListBox
        ' selection so whole rows can be picked for delete and insert.
        If tabMedikPlusN.MouseCol = 0 Then
            tabMedikPlusN.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            btnDelMedikament.Enabled = True
            btnInsertRowMed.Enabled = True
            btnDelMedikament.BackColor = Color.LightCoral
        ElseIf MedikEd = False Then
            'nothing
            Exit Sub
        ElseIf tabMedikPlusN.Row < 1 Then
            ' Row 0 is the header and -1 means no current row; neither is edited.
            Exit Sub
        Else
            rOld = -1
            cOld = -1
            tmp = ""
            Try
                With tabMedikPlusN
                    rOld = .Row
                    cOld = .Col
                    If rOld > 0 Then
                        ' Columns 10 and 11 hold what tabMedik keeps in 9 and 10 and get the price
                        ' editor; every other data column gets editorMePl.
                        If cOld > 9 Then  'Für die Preisspalte einen Rechneditor einfügen
                            .Cols(cOld).Editor = editorPreis
                            .Select(rOld, cOld)
                            .StartEditing(rOld, cOld)
                            ' With Option Strict Off the cell value is converted to String. An
                            ' empty cell gives Nothing, which the check below skips so Length is
                            ' never read on it.
                            tmp = .GetData(rOld, cOld)      'Zelleninhalt holen
                            If Not IsNothing(tmp) Then     'wenn ein Inhalt vorhanden ist, diesen selektieren
                                ' Selecting the whole content lets the first keystroke replace the
                                ' old value.
                                editorPreis.SelectionStart = 0
                                editorPreis.SelectionLength = tmp.Length
                            End If
                        Else            'Für die Wirkstoffspalte einen Rechneditor einfügen
                            .Cols(cOld).Editor = editorMePl
                            .Select(rOld, cOld)
                            .StartEditing(rOld, cOld)
                            tmp = .GetData(rOld, cOld)      'Zelleninhalt holen
                            If Not IsNothing(tmp) Then     'wenn ein Inhalt vorhanden ist, diesen selektieren
                                editorMePl.SelectionStart = 0
                                editorMePl.SelectionLength = tmp.Length
                            End If
                        End If
                        SaveMedPlus = True
                    End If
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Datenübertragung in der Tabelle MedikPlus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tabMedikPlusN_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tabMedikPlusN.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Clears the cell to an empty string and marks the plan for saving without opening the
            ' editor.
            tabMedikPlusN(tabMedikPlusN.Row, tabMedikPlusN.Col) = ""
            SaveMedPlus = True
        End If
    End Sub

    ''' <summary>
    ''' Datenübertragung in der Tabelle MedikPlus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tabMedikPlusN_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles tabMedikPlusN.KeyDownEdit
        ' Enter sets nothing here, because SaveMedPlus was already set when AfterRowColChange
        ' opened the editor. Tab and the arrow keys leave the flag untouched.
        If e.KeyCode = Keys.Enter Then      ' Enter ist die einzige Taste die den Inhalt überträgt - dann Zelleninhalte in Tabelle kopieren und Zelle verlassen
        ElseIf e.KeyCode = Keys.Tab Then     'Tab darf die Zelleninhalte nicht übertragen - wenn bei Eingabe der Wirkungsspalte im Bezug auf Voraussetzung der vorhandene wieder gelöscht wird
            Exit Sub
        ElseIf e.KeyCode = Keys.Right Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Left Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Up Then
            Return
        ElseIf e.KeyCode = Keys.Down Then
            Return

        Else
            SaveMedPlus = True
            'Daten übernehmen in das Grid und Editor verlassen
        End If
    End Sub
    ''' <summary>
    ''' Mehrere Zellen auswählen (MedikPlus Tabelle) und entsprechend die Buttonfarben aufhellen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tabMedikPlusN_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMedikPlusN.SelChange
        Dim i As Integer

        ' While MedikEd is set, selection changes leave the buttons as they are.
        If MedikEd Then
            'Keine Aktion
        Else

            i = tabMedikPlusN.Rows.Selected.Count
            ' Several selected rows enable the multi-row actions; btnInsertRowMed keeps its
            ' earlier state in this branch.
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
        End If
    End Sub


    Private Sub cboDosisna_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDosisNa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from raising KeyPress, so Enter only moves on in the
            ' entry order txtMedNa, cboDosisNa, cboIntervall.
            e.SuppressKeyPress = True
            cboIntervall.Focus()
        End If
    End Sub

    Private Sub txtMedNa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedNa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Because Enter is suppressed here, it never reaches txtMedNa_KeyPress and does not by
            ' itself enable btnMedikamente.
            e.SuppressKeyPress = True
            cboDosisNa.Focus()
        End If
    End Sub

    Private Sub txtMedNa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedNa.KeyPress
        ' Any typed character, Backspace included, enables the button.
        btnMedikamente.Enabled = True
        btnMedikamente.BackColor = Color.LightGreen
    End Sub

    Private Sub txtMedNa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedNa.GotFocus
        ' Selecting all lets a new name overwrite the previous one.
        txtMedNa.SelectionStart = 0
        txtMedNa.SelectionLength = txtMedNa.TextLength
    End Sub
    ''' <summary>
    ''' Farbe ändern - kommt ein zweites mal vor, um Fehler zu vermeiden
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AlternateStyleBlutdr()
        Dim alt_color As System.Drawing.Color
        Dim found_hidden_row As Boolean = False
        Dim i As Integer = 1
        Dim result As Boolean
        Dim style As CellStyle
        With tabBlutdruck
            For i = 1 To .Rows.Count - 1
                If Not .Rows.Item(i).Visible Then
                    found_hidden_row = True
                End If
            Next
            ' Stripes are redone only when at least one row is hidden. Then alt_color, never
            ' assigned and so Color.Empty, clears the grid's Alternate back colour, and the
            ' visible rows alternate between the "alt" style and no style. With no hidden rows the
            ' grid's own Alternate style stays in place.
            If found_hidden_row Then
                found_hidden_row = False

                ' Reset Alternate Colors
                .Styles.Alternate.BackColor = alt_color

                ' Add Style for Alternate Rows
                style = .Styles.Add("alt")
                ' fr, fg and fb must each lie between 0 and 255, otherwise Color.FromArgb throws.
                style.BackColor = Color.FromArgb(fr, fg, fb)
                result = False

                ' Change Alternate Rows
                For i = 1 To .Rows.Count - 1
                    If .Rows.Item(i).Visible Then
                        ' xAlt is a form field shared by all four stripe methods and is not reset
                        ' here. Whether the first visible row gets "alt" depends on how the
                        ' previous call ended.
                        xAlt = Not xAlt
                        If xAlt Then
                            .Rows.Item(i).Style = .Styles.Item("alt")
                        Else
                            ' Nothing removes the row style so the row falls back to the grid's
                            ' normal style.
                            .Rows.Item(i).Style = Nothing
                        End If
                    End If
                Next
            End If
        End With
    End Sub
    Private Sub AlternateStyleLab()
        Dim alt_color As System.Drawing.Color
        Dim found_hidden_row As Boolean = False
        Dim i As Integer = 1
        Dim result As Boolean
        Dim hidZ As Integer = 0
        Dim style As CellStyle
        With tabLabor
            For i = 1 To .Rows.Count - 1
                If Not .Rows.Item(i).Visible Then
                    found_hidden_row = True
                    hidZ = hidZ + 1
                End If
            Next
            ' The count is written before the check, so the label also shows 0 when no row is
            ' hidden.
            lblAnzX.Text = "HINWEIS: " & vbCrLf & "Es sind  " & hidZ & " Zeilen ausgeblendet"
            If found_hidden_row Then
                found_hidden_row = False

                ' Reset Alternate Colors
                .Styles.Alternate.BackColor = alt_color

                ' Add Style for Alternate Rows
                style = .Styles.Add("alt")
                style.BackColor = Color.FromArgb(fr, fg, fb)
                result = False

                ' Change Alternate Rows
                For i = 1 To .Rows.Count - 1
                    If .Rows.Item(i).Visible Then
                        xAlt = Not xAlt
                        If xAlt Then
                            .Rows.Item(i).Style = .Styles.Item("alt")
                        Else
                            .Rows.Item(i).Style = Nothing
                        End If
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Farbe ändern - kommt ein zweites mal vor, um Fehler zu vermeiden
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AlternateStyleDiab()
        Dim alt_color As System.Drawing.Color
        Dim found_hidden_row As Boolean = False
        Dim i As Integer = 1
        Dim result As Boolean
        Dim style As CellStyle
        With tabDiabetes
            For i = 1 To .Rows.Count - 1
                If Not .Rows.Item(i).Visible Then
                    found_hidden_row = True
                End If
            Next
            ' Same striping as AlternateStyleBlutdr, applied to tabDiabetes.
            If found_hidden_row Then
                found_hidden_row = False

                ' Reset Alternate Colors
                .Styles.Alternate.BackColor = alt_color

                ' Add Style for Alternate Rows
                style = .Styles.Add("alt")
                style.BackColor = Color.FromArgb(fr, fg, fb)
                result = False

                ' Change Alternate Rows
                For i = 1 To .Rows.Count - 1
                    If .Rows.Item(i).Visible Then
                        xAlt = Not xAlt
                        If xAlt Then
                            .Rows.Item(i).Style = .Styles.Item("alt")
                        Else
                            .Rows.Item(i).Style = Nothing
                        End If
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Farbe ändern
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AlternateStyleZuck()
        Dim alt_color As System.Drawing.Color
        Dim found_hidden_row As Boolean = False
        Dim i As Integer = 1
        Dim result As Boolean
        Dim style As CellStyle
        With tabZucker
            For i = 1 To .Rows.Count - 1
                If Not .Rows.Item(i).Visible Then
                    found_hidden_row = True
                End If
            Next
            ' Same striping as AlternateStyleBlutdr, applied to tabZucker.
            If found_hidden_row Then
                found_hidden_row = False

                ' Reset Alternate Colors
                .Styles.Alternate.BackColor = alt_color

                ' Add Style for Alternate Rows
                style = .Styles.Add("alt")
                style.BackColor = Color.FromArgb(fr, fg, fb)
                result = False

                ' Change Alternate Rows
                For i = 1 To .Rows.Count - 1
                    If .Rows.Item(i).Visible Then
                        xAlt = Not xAlt
                        If xAlt Then
                            .Rows.Item(i).Style = .Styles.Item("alt")
                        Else
                            .Rows.Item(i).Style = Nothing
                        End If
                    End If
                Next
            End If
        End With
    End Sub

#End Region

End Class
