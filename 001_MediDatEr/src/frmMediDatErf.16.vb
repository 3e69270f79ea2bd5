' Handles the tabNiere lab-value grid and row insertion in the tabMedik and tabMedikPlusN
' medication grids. In tabNiere, rows 0 to 2 sit above the data (row 1 is a header), rows 3 onward
' hold values, column 1 holds checkboxes, columns 2 to 5 hold text fields with column 4 the unit
' and column 5 the reference value, and columns 6 onward hold results. btnTabEdNi_Click switches
' tabEdNi, which gates cell editing in tabNiere_AfterRowColChange. tabNiere_SelChange stores the
' current row in rAuswNiere for btnDurchschnNi_Click. Edits, key presses and deletions raise
' SaveNiere, SaveMed or SaveMedPlus as save flags, and noColCh lets btnDelSpNi_Click change the
' selection without tabNiere_SelChange reacting.
Imports C1.Win.C1FlexGrid
Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Save-Flags
    'Element für OnKeyPressAddHandler

#Region "Niere"

    ''' <summary>
    ''' When tabNiere is unlocked and the cursor lands in a data row, opens the editor and
    ''' highlights the cell text, in edTxt for text columns and in edWert for result columns.
    ''' </summary>
    Private Sub tabNiere_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabNiere.AfterRowColChange

        Dim c, r As Integer
        Dim sTxt, sNum As String

        ' tabEdNi is switched only by btnTabEdNi_Click, so while the grid is locked, moving the
        ' cursor opens no editor and sets no flag.
        If Not tabEdNi Then Exit Sub

        'erste Spalte und erste Zeile übergehen, Abbruch
        If NoEdNiere Then NoEdNiere = False : Exit Sub
        ' NoEdNiere above skips exactly one event and clears itself; NoRoCoChg and xStart are not
        ' reset here, so they skip every event while set.
        If NoRoCoChg Then Exit Sub
        ' Rows 0 and 1 are header rows and are never opened for editing.
        If tabNiere.Row < 2 Then Exit Sub
        If xStart Then Exit Sub

        r = -1
        c = -1

        Try
            'Spalte und Zeile feststellen
            With tabNiere

                r = .Row
                c = .Col

                ' Always true here, because rows below 2 have already left the method.
                If r > 0 Then 'Zeileninhalt ändern


                    Select Case c
                        Case 2, 3, 4, 5 'Kürzel, Einheit, RefWert, Datum
                            'hier ist Spezialformat gefordert
                            'Werte in Datenbank mit [,] 
                            'werden über txtEdituPanel() geändert
                            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                            ' Selecting before StartEditing puts the cursor on the cell being
                            ' edited; SelectionStart 0 with the full length then highlights the
                            ' whole text in edTxt, so typing replaces it.
                            .Select(r, c)
                            .StartEditing(r, c)
                            ' CStr of an empty cell gives Nothing, which the check below skips.
                            sTxt = CStr(.GetData(r, c))
                            If Not IsNothing(sTxt) Then
                                edTxt.SelectionStart = 0
                                edTxt.SelectionLength = sTxt.Length
                            End If

                        ' The row header and checkbox column get no editor, yet SaveNiere is still
                        ' set below.
                        Case 0, 1

                        ' Covers every result column from 6 to the last one.
                        Case Is > 5 'ErgebnisWert
                            'hier ist Spezialformat gefordert
                            'Werte in Datenbank mit [,] 
                            '===> edWert   
                            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                            .Select(r, c)
                            .StartEditing(r, c)
                            sNum = CStr(.GetData(r, c))
                            If Not IsNothing(sNum) Then
                                edWert.SelectionStart = 0
                                edWert.SelectionLength = sNum.Length
                            End If

                    End Select
                    'Speichern-Flag setzen
                    SaveNiere = True
                End If

            End With
        Catch ex As Exception
            ' Any error is only shown; SaveNiere stays unset if the error came before it.
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    'Auswahl Zellbereich 
    Private Sub tabNiere_SelChange(ByVal sender As Object, ByVal e As EventArgs) Handles tabNiere.SelChange
        ' noColCh is True while btnDelSpNi_Click reselects columns, so that loop neither
        ' overwrites rAuswNiere nor re-enables the buttons.
        If noColCh Then Exit Sub
        ' btnDurchschnNi_Click averages this stored row, not tabNiere.Row at click time.
        rAuswNiere = tabNiere.Row 'um Row des Datenbanksatzes festzustellen
        ' The buttons are only enabled here, never disabled.
        If optAuswSpNi.Checked Then
            If tabNiere.ColSel > 0 Then
                btnSpAuswNi.Enabled = True
                btnSpAuswNi.BackColor = Color.LightGreen
                'die Spaltenlöschung wird über den Button gesteuert,
                btnDelSpNi.Enabled = True
                btnDelSpNi.BackColor = Color.LightGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes by character code: result columns take only digits, backspace, comma,
    ''' minus and period; column 5 also takes space, '&lt;' and '&gt;'; columns 2 to 4 are not
    ''' filtered.
    ''' </summary>
    Private Sub tabNiere_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles tabNiere.KeyPressEdit
        ' Header row 1 is not filtered.
        If e.Row = 1 Then Exit Sub
        If e.Col > 5 Then
            ' Example: '7' is code 55 and is accepted with the save flag set; 'a' is code 97,
            ' falls to Case Else and is discarded by e.Handled.
            Select Case Asc(e.KeyChar)
                Case 44, 45, 46
                    SaveNiere = True
                Case 8, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
                    SaveNiere = True
                ' Codes 37 to 40 pass through without setting the save flag.
                Case 37, 38, 39, 40
                Case Else
                    e.Handled = True
            End Select
        Else
            If e.Col = 5 Then 'Referenzwert
                Select Case Asc(e.KeyChar)
                    Case 32, 44, 45, 46, 60, 62 'Sonderzeichen
                        SaveNiere = True
                    Case 8, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57 'Zahlen
                        SaveNiere = True
                    Case 37, 38, 39, 40
                    Case Else
                        e.Handled = True
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the checkbox choices made while ZeilenAusBlenden showed column 1: the header
    ''' returns, the checkboxes are hidden and data rows with an unticked box disappear.
    ''' </summary>
    Private Sub ZeilenEinBlenden()
        Dim r As Integer
        With tabNiere
            .Rows(1).Visible = True 'Kopfzeile
            .Cols(1).Visible = False 'Checkboxen verstecken
            ' Row 2 is never touched by either show or hide loop.
            For r = 3 To .Rows.Count - 1
                If .GetData(r, 1) = False Then 'Checkbox deaktiviert
                    .Rows(r).Visible = False
                Else
                    .Rows(r).Visible = True
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Prepares row selection: hides header row 1, shows the checkbox column, makes every data row
    ''' visible again and tells the user how to proceed.
    ''' </summary>
    Private Sub ZeilenAusBlenden()
        Dim msg As String
        Dim r As Integer
        With tabNiere
            .Rows(1).Visible = False 'Kopfzeile 2 wird ausgeblendet, sehr kleine Datstellung
            .Cols(1).Visible = True 'Checkboxen anzeigen
            For r = 3 To .Rows.Count - 1
                .Rows(r).Visible = True
            Next
            msg = "Sie finden in der Tabelle eine neue Spalte mit Checkboxen. " & vbNewLine & _
                "(Siehe links in der Tabelle)" & vbNewLine & _
                "Wollen Sie Zeilen ausblenden, deaktivieren Sie die zugehörigen Checkboxen" & vbNewLine & vbNewLine
            msg &= "Nachdem Sie Ihre Einstellungen vorgenommen haben, klicken Sie auf den Button [Auswahl übernehmen]"
            MessageBox.Show(msg, "Zeilen ausblenden", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End With
    End Sub


    ''' <summary>
    ''' Toggles on AbwAnzNi: the first click colors each result red above the reference, blue below
    ''' it and dark green otherwise; the second click turns them black again.
    ''' </summary>
    Private Sub btnWerteZuHoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWerteZuHoch.Click
        'Zellen mit und ohne GrenzWertverletzung einfärben
        Dim p As Integer ' für Vorkommnisse von Sonderzeichen (- bei Referenzwerten mit Minus und <)
        Dim r As Integer
        Dim rwV, sWert, sBer, sMinMax As String
        Dim Val1, wert, Val2 As Double
        Dim c As Integer
        Dim rng As CellRange
        ' Results start at column 6, so fewer than 7 columns means there is nothing to color.
        If tabNiere.Cols.Count < 7 Then Exit Sub 'gibt keine Werte

        p = 0
        r = 0
        sBer = "-"
        rwV = ""
        sWert = ""
        Val1 = 0.0
        Val2 = 0.0
        sMinMax = ""
        wert = 0.0
        ' Used only to test whether a reference value contains a digit; rows without one are
        ' skipped and keep their colors.
        Dim sNr() As Char = New Char() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
        If Not AbwAnzNi Then
            AbwAnzNi = True
            btnWerteZuHoch.Text = "Abweichungen ausblenden"
            'das Datenraster editieren  und einfärben
            Try
                With tabNiere
                    For r = 3 To .Rows.Count - 1
                        'Refenzwertspalten von Sonderzeichen bereinigen
                        rwV = CStr(.GetData(r, 5)) & ""

                        ' Val reads only a period as decimal separator, so "4,5" would otherwise
                        ' give 4.
                        rwV = rwV.Replace(",", ".") '[,]in Datenbank als Punkt, dto. als Dezimalzeichen der system.culture

                        If rwV.IndexOfAny(sNr) > -1 Then 'Referenzwert enthält Zahlen
                            ' Val reads the leading number: "23-34" gives 23 as lower limit, while
                            ' "<23" gives 0 because it starts with a non-digit.
                            wert = CDbl(Val(rwV)) 'unteren Wert des Referenzwerts über Val() ermitteln

                            If rwV.Contains(sBer) Then 'wenn Referenzwert ein Bereich ist z.Bsp.(23-34)
                                p = rwV.IndexOf("-") 'da kommt der - im Weg
                                p = p + 1 'der Wert wird nach dem Bereichsstrich ausgelesen
                                ' Everything up to the dash is dropped: "23 - 34" and "23-34" give
                                ' lower limit 23 and upper limit 34.
                                rwV = rwV.Remove(0, p)
                                rwV = rwV.TrimStart()
                            Else
                                ' For "<23" the lower limit stays 0 and rwV becomes "23", so
                                ' values above 23 are red.
                                If rwV.Contains("<") Then 'wenn Referenzwert ein Bereich "kleiner"  ist z.Bsp.(<23)
                                    p = rwV.IndexOf("<") 'da kommt der < im Weg
                                    p = p + 1
                                    rwV = rwV.Remove(0, p)
                                    rwV = rwV.TrimStart()
                                ElseIf rwV.Contains(">") Then
                                    wert = Val(rwV.Substring(rwV.IndexOf(">") + 1).TrimStart("="c))
                                End If
                            End If

                            ' A single value such as "5.5" serves as both limits: 6 is red, 5 is
                            ' blue, 5.5 is green.
                            For c = 6 To .Cols.Count - 1
                                'Daten holen
                                sMinMax = CStr(.GetData(r, c))
                                If sMinMax <> "" Then
                                    If Not IsNothing(sMinMax) Then
                                        ' Empty and non-numeric cells are left uncolored.
                                        If IsNumeric(sMinMax) Then
                                            Val2 = CDbl(sMinMax)
                                            Val1 = Val(rwV)
                                            ' The upper test comes first, so a value matching both
                                            ' tests is red.
                                            If Val2 > Val1 And Not rwV.Contains(">") Then
                                                ' StyleNew gives this one cell its own style, so
                                                ' coloring it leaves other cells unchanged.
                                                rng = .GetCellRange(r, c, r, c)
                                                rng.StyleNew.ForeColor = Color.Red
                                            ElseIf Val2 < wert Then
                                                rng = .GetCellRange(r, c, r, c)
                                                rng.StyleNew.ForeColor = Color.Blue
                                            Else
                                                rng = .GetCellRange(r, c, r, c)
                                                rng.StyleNew.ForeColor = Color.DarkGreen
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next
                End With

            Catch ex As Exception
            End Try

        Else
            'beim zweiten Klick die Zellen schwarz einfärben
            AbwAnzNi = False
            ' On this click, cells with no data keep whatever color they had.
            btnWerteZuHoch.Text = "Abweichungen anzeigen"
            Try
                With tabNiere
                    For r = 3 To .Rows.Count - 1
                        For c = 6 To .Cols.Count - 1
                            sMinMax = CStr(.GetData(r, c))
                            If Not IsNothing(sMinMax) Then
                                rng = .GetCellRange(r, c, r, c)
                                rng.StyleNew.ForeColor = Color.Black
                            End If
                        Next
                    Next

                End With
                ' Errors in either branch end the loop silently; AbwAnzNi and the button text were
                ' switched before the Try.
                btnWerteZuHoch.Enabled = True
            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Averages the result columns of the row stored in rAuswNiere and appends that row's unit from
    ''' column 4.
    ''' </summary>
    Private Sub btnDurchschnNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDurchschnNi.Click
        'Durchschnitt einer Zeile geht nur über die Auswahl der Selektoren (Spalte ganz links)
        If tabNiere.Rows.Selected.Count = 0 Or tabNiere.Row < 4 Then 'nur die Ergebniswerte mitteln
            MessageBox.Show("Es ist keine Zeile (Laborwert) ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
        End If
        With tabNiere

            ' Example: results 4, 5 and 6 average to 5, which is then formatted and followed by
            ' the unit.
            txtDuNi.Text = CStr(.Aggregate(AggregateEnum.Average, rAuswNiere, 6, rAuswNiere, .Cols.Count - 1, AggregateFlags.None))
            txtDuNi.Text = Format(txtDuNi.Text, "Standard")
            txtDuNi.Text = txtDuNi.Text & " " & .GetData(rAuswNiere, 4) 'Einheit übernehmen
        End With

    End Sub
    ''' <summary>
    ''' Removes each selected row after one confirmation; rows 0 and 1 are reported instead of
    ''' removed.
    ''' </summary>
    Private Sub btnRowDelNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRowDelNi.Click
        'Zeile über die Spalte mit Selektoren markieren => Multiselect
        'Reihe löschen 
        'Die Systemzeilen kann man nicht löschen!!
        Dim a As C1.Win.C1FlexGrid.Row

        If tabNiere.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Zeile zum löschen ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
        Else
            If MessageBox.Show("Soll die ausgewählte Zeile wirklich gelöscht werden?", _
                      "Zeile löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = _
                      Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            For Each a In tabNiere.Rows.Selected

                ' The two branches cover every index: above 1 is removed, 0 and 1 are reported.
                If a.Index > 1 Then
                    tabNiere.Rows.Remove(a.Index)
                ElseIf a.Index < 2 Then
                    MessageBox.Show("Zeile  " & a.Index & "  kann nicht gelösch werden!", "Zeilen löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Next

            ' Set once a deletion is confirmed, even if only protected rows were selected.
            SaveNiere = True

        End If


    End Sub
    ''' <summary>
    ''' Deletes selected result columns after confirmation; columns up to 5 are never removed.
    ''' </summary>
    Private Sub btnDelSpNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelSpNi.Click
        'Spalte über die Spalte mit Selektoren als Auswahl markieren => Multiselect
        'für edierte Spalten mit Spaltentitel

        'Spalten löschen geht nur bei vorhergehender Spaltenauswahl wo die Spalten mit den Selektoren markiert werden
        'Die Systemspalten kann man nicht löschen!!
        Dim c As Integer
        Dim a As Column

        With tabNiere
            ' Suppresses tabNiere_SelChange while the range Selection.c1 to Selection.c2 is marked
            ' as selected columns.
            noColCh = True
            'markierte Spalte aus Bereich nochmals markieren
            For c = .Selection.c1 To .Selection.c2
                .Cols(c).Selected = True
            Next
            noColCh = False
        End With

        If tabNiere.Cols.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Spalte zum löschen ausgewählt!" & vbNewLine & "Benutzen sie vor Auswahl den Button [Spaltenauswahl]  " & vbNewLine & "Auswahl Spalten über die Selektoren (ganz oben in der Tabelle)") : Exit Sub

        ElseIf tabNiere.ColSel < 6 Then
            MessageBox.Show("Die Spalten WERT, KÜRZEL, EINHEIT und REFERENZWERT " & _
            "können nicht gelöscht werden!", "Spalten löschen", MessageBoxButtons.OK,
            MessageBoxIcon.Information)

        Else
            If MessageBox.Show("Soll die ausgewählte Spalte wirklich gelöscht werden?", _
                  "Spalte löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = _
                  Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                For Each a In tabNiere.Cols.Selected
                    ' Second guard: only indexes above 5 are removed, even when the selection
                    ' reaches lower.
                    If a.Index > 5 Then
                        tabNiere.Cols.Remove(a.Index)
                    End If
                Next
                SaveNiere = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Switches on the button text: "Tabelle editieren" unlocks columns 2 onward and opens an
    ''' editor at row 3, column 3; the other text locks them again.
    ''' </summary>
    Private Sub btnTabEdNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabEdNi.Click
        'Tabelle entsperren (editierbar) und Tabelle sperren

        Dim c As Integer
        Dim sText As String

        With tabNiere
            .SelectionMode = SelectionModeEnum.ListBox

            ' Set before branching, so any AfterRowColChange raised by Select(3, 3) passes its
            ' tabEdNi check; the locking branch clears it again.
            tabEdNi = True             'globale Tabellensperre aufheben
            If btnTabEdNi.Text = "Tabelle editieren" Then
                btnTabEdNi.Text = "Tabelle sperren"
                'nur die Ergebniswerte editierbar
                For c = 2 To .Cols.Count - 1

                    .Cols(c).AllowEditing = True
                Next
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden.", "Tabelle editieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Editieren ermöglichen (Caret)
                .Select(3, 3)
                .StartEditing(3, 3)

                ' An empty cell gives Nothing, and no text is highlighted.
                sText = .GetData(3, 3)
                If Not IsNothing(sText) Then
                    edTxt.SelectionStart = 0
                    edTxt.SelectionLength = sText.Length
                End If

            Else
                tabEdNi = False
                btnTabEdNi.Text = "Tabelle editieren"
                For c = 2 To .Cols.Count - 1
                    .Cols(c).AllowEditing = False
                Next
            End If
        End With
    End Sub
#End Region

#Region "Medikamente"
    ''' <summary>
    ''' Inserts an empty row above the current one in the grid chosen by nachts and opens its first
    ''' editable cell.
    ''' </summary>
    Private Sub btnInsertRowMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertRowMed.Click
        Dim z As Integer
        ' Rows.Count includes the rows above the data; once it passes 5, the limit message and
        ' frmInfo are shown and nothing is inserted.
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

        'die neue Zeile erscheint oberhalb der selektierten mit System-Methode
        z = If(nachts, tabMedikPlusN.Row, tabMedik.Row)
        ' nachts picks the grid: tabMedikPlusN with SaveMedPlus, otherwise tabMedik with SaveMed.
        If nachts Then
            ' A row must be selected through the row selectors, not just have the cursor on it.
            If tabMedikPlusN.Rows.Selected.Count = 0 Then
                MessageBox.Show("Es ist keine Zeile ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
            Else
                tabMedikPlusN.Rows.Insert(z)
                chkMedikEd.Checked = True
                MessageBox.Show("Sie können jetzt Werte in die neu eingefügte Zeile eingeben. ", "Zeile einfügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Cell mode lets the user type directly into the new row.
                tabMedikPlusN.SelectionMode = SelectionModeEnum.Cell
                ' Bearbeiten möglich machen
                tabMedikPlusN.Select(z, 1)
                tabMedikPlusN.StartEditing(z, 1)
                SaveMedPlus = True
            End If

        Else
            If tabMedik.Rows.Selected.Count = 0 Then
                MessageBox.Show("Es ist keine Zeile ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
            Else
                tabMedik.Rows.Insert(z)

                ' Checking chkMedikEd puts the medication grid into edit mode before typing
                ' begins.
                chkMedikEd.Checked = True
                MessageBox.Show("Sie können jetzt Werte in die neu eingefügte Zeile eingeben. ", "Zeile einfügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                tabMedik.SelectionMode = SelectionModeEnum.Cell
                ' Bearbeiten möglich machen
                tabMedik.Select(z, 1)
                tabMedik.StartEditing(z, 1)
                SaveMed = True
            End If
        End If

    End Sub
#End Region

End Class
