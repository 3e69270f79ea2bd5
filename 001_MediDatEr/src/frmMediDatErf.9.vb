' Event handlers of the main form for two grids: tabNiere gets a new dated value column placed
' before the older ones, and tabLabor is edited, filtered and prepared for a diagram. In both
' grids value columns start at index 6. Row 1 holds the date in tabNiere and the checkbox values
' in tabLabor, so handlers treat rows below 2 separately. Form-wide flags coordinate the handlers:
' NoRoCoChg, NoEdTab, xStart and noColCh suppress reactions while selection changes in code,
' tabEdLab gates editing, and SaveLabor or SaveNiere mark data for saving. tlbDiagrLab_Click
' checks the chosen row, fills gaps with the row average and works out scale and reference limits
' into shared fields before it opens frmDiagrLab.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid


Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enabled and coloured light green by tabLabor_SelChange once a column selection exists.
    ''' </summary>
    Public WithEvents btnDelSpLab As System.Windows.Forms.Button

    Private Sub btnEingNiere_Click(sender As System.Object, e As System.EventArgs) Handles btnEingNiere.Click
        ' Value columns start at index 6, so a count of 9 means columns 6, 7 and 8 already exist,
        ' which is the three-column limit the message names.
        If tabNiere.Cols.Count > 8 Then
            MessageBox.Show("In der DEMO - Version können maximal 3 Spalten Laborwerte angelegt werden!", "Einschränkung DEMO - Version", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False) : frmInfo.ShowDialog() : Exit Sub
        End If
        Dim Spnr As Integer = 0
        SaveNiere = True
        Try
            With tabNiere
                Dim zeigeDate As Boolean = False
                ' With exactly 6 columns there is no value column yet, so one is appended.
                ' Otherwise the new column is inserted at 6, which puts the newest entry first and
                ' shifts older values right.
                If .Cols.Count = 6 Then
                    .Cols.Count += 1
                Else
                    .Cols.Insert(6)
                End If
                If .Cols.Count > 6 Then
                    Spnr = 6
                    .Cols(Spnr).DataType = GetType(System.String)
                    .Cols(Spnr).Style.TextAlign = TextAlignEnum.RightCenter
                    ' Data rows from 2 downward are blanked with a space, and row 1 receives the
                    ' date below.
                    For i As Integer = 2 To .Rows.Count - 1
                        .SetData(i, Spnr, " ")
                    Next
                    .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter
                    DateTimePicker4.Format = DateTimePickerFormat.Short
                    lblDateNi.Text = DateTimePicker4.Value.ToShortDateString
                    .SetData(1, Spnr, lblDateNi.Text)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Eingabe Nierenwerte " & ex.Message)
        End Try
        ' The third argument is extra width in pixels added to each auto-sized column from 1 to
        ' the last.
        tabNiere.AutoSizeCols(1, tabNiere.Cols.Count - 1, 2)  '2014-04-11
        ' SaveNiere stays True only for the duration of this save call.
        SaveTabNierenWerte()
        SaveNiere = False

        tabNiere.Cols(Spnr).AllowEditing = True
        tabNiere.Cols(Spnr).Editor = edWert
        ' The flag is raised while the selection is cleared in code, so handlers that test it
        ' (such as tabLabor_AfterRowColChange) return early instead of starting an edit.
        NoRoCoChg = True
        For Each c As Column In tabNiere.Cols.Selected
            tabNiere.Cols.Item(c.Index).Selected = False
        Next
        NoRoCoChg = False
        With tabNiere
            Dim ColNr As Integer = 6
            NoRoCoChg = True
            .SelectionMode = SelectionModeEnum.ListBox
            ' Unlocks the table and shows the lock caption on the toggle button, matching the
            ' editable state set just below.
            tabEdNi = True
            btnTabEdNi.Text = "Tabelle sperren"
            For Sp As Integer = 2 To .Cols.Count - 1
                .Cols.Item(Sp).AllowEditing = True
            Next
            ' Editing starts at row 4 of the new column. The existing cell text is pre-selected so
            ' that typing replaces it.
            .Select(4, ColNr)
            .StartEditing(4, ColNr)
            Dim d As String = .GetData(4, ColNr)
            If Not IsNothing(d) Then
                edTxt.SelectionStart = 0
                edTxt.SelectionLength = d.Length
            End If
            NoRoCoChg = False
        End With
    End Sub


    Private Sub tabLabor_AfterDragColumn(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles tabLabor.AfterDragColumn
        ' Moving a column changes the stored order, so the data is marked for saving.
        SaveLabor = True
    End Sub

    Private Sub tabLabor_AfterEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabLabor.AfterEdit
        'Bei der Eingabe wird Speichern = True gesetzt 
        If e.Row = 1 Then Exit Sub
        ' Row 1 was skipped above because it holds the checkbox values. From column 5 on, dots
        ' become decimal commas, so "4.5" is stored as "4,5".
        With tabLabor
            If e.Col > 4 Then
                Dim d As String = .GetData(e.Row, e.Col)
                d = d.Replace(".", ",")
                .SetData(e.Row, e.Col, d)
                ' Column 5 only gets the comma conversion because it holds reference text such as
                ' "3,5 - 5,0". Value columns from 6 that are still not numeric are reset to a
                ' single space.
                If IsNumeric(d) = False And e.Col > 5 Then
                    .SetData(e.Row, e.Col, " ")
                End If
            End If
        End With
        SaveLabor = True
    End Sub 'After Edit


    Private Sub tabLabor_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabLabor.AfterRowColChange
        ' The guards run in this order. Editing must be unlocked, and NoEdTab is a one-shot
        ' suppression that is consumed and cleared here. The code also must not be changing the
        ' selection itself, rows 0 and 1 are never edited, and nothing happens during xStart.
        If Not tabEdLab Then Exit Sub 'Ist die Tabelle gesperrt
        If NoEdTab Then
            NoEdTab = False : Exit Sub
        End If
        If NoRoCoChg Then Exit Sub
        If tabLabor.Row < 2 Then Exit Sub
        If xStart Then Exit Sub

        Dim zr, zc As Integer
        zr = -1 : zc = -1
        Try
            With tabLabor
                zr = .Row : zc = .Col
                If zr > 0 Then
                    ' Columns 2 to 5 are text and use edTxt, columns 0 and 1 are left alone, and
                    ' value columns from 6 use edWert. Each opened cell has its whole text
                    ' pre-selected.
                    Select Case zc
                        Case 2, 3, 4,
                            5 : .SelectionMode = SelectionModeEnum.ListBox : .Select(zr, zc) : .StartEditing(zr, zc)
                            Dim ts As String = .GetData(zr, zc)
                            If Not IsNothing(ts) Then
                                edTxt.SelectionStart = 0
                                edTxt.SelectionLength = ts.Length
                            End If
                        Case 0, 1
                        Case Is > 5 : .SelectionMode = SelectionModeEnum.ListBox : .Select(zr, zc) : .StartEditing(zr, zc)
                            Dim ts As String = .GetData(zr, zc)
                            If Not IsNothing(ts) Then
                                edWert.SelectionStart = 0
                                edWert.SelectionLength = ts.Length
                            End If
                    End Select

                    ' Set whenever a data row is entered, including columns 0 and 1 where no edit
                    ' starts.
                    SaveLabor = True
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub tabLabor_SelChange(sender As Object, e As System.EventArgs) Handles tabLabor.SelChange
        If noColCh Then Exit Sub
        ' The current row is remembered for tlbDiagrLab_Click. The buttons are only ever enabled
        ' here, never disabled.
        rAuswLab = tabLabor.Row
        If optAuswSpalten.Checked Then
            If tabLabor.ColSel > 0 Then
                btnSpAuswahl.Enabled = True : btnSpAuswahl.BackColor = Color.LightGreen
                btnDelSpLab.Enabled = True : btnDelSpLab.BackColor = Color.LightGreen
                Me.Button41.Enabled = True : Me.Button41.BackColor = Color.LightGreen
            End If
        End If
    End Sub

    Private Sub tlbBeenden_Click(sender As System.Object, e As System.EventArgs) Handles tlbBeenden.Click
        Me.ProgrammBeenden()
    End Sub

    Private Sub btnKuerzel_Click(sender As System.Object, e As System.EventArgs) Handles btnKuerzel.Click
        ' A Linen back colour marks a hidden column. The menu check mirrors the visibility of
        ' column 3.
        tabLabor.Cols(3).Visible = Not tabLabor.Cols(3).Visible
        If tabLabor.Cols(3).Visible = False Then
            btnKuerzel.BackColor = Color.Linen
            mnuKuerzelOnOff.Checked = False
        Else
            btnKuerzel.BackColor = Color.WhiteSmoke
            mnuKuerzelOnOff.Checked = True
        End If
    End Sub

    Private Sub btnEinheit_Click(sender As System.Object, e As System.EventArgs) Handles btnEinheit.Click
        ' The same toggle as for column 3, applied to column 4.
        tabLabor.Cols(4).Visible = Not tabLabor.Cols(4).Visible
        mnuEinheitOnOff.Checked = tabLabor.Cols(4).Visible
        If tabLabor.Cols(4).Visible = False Then
            btnEinheit.BackColor = Color.Linen
        Else
            btnEinheit.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub btnZeilen_Click(sender As System.Object, e As System.EventArgs) Handles btnZeilen.Click
        Dim ant As Integer = 0
        With tabLabor
            .Rows(1).Visible = True

            ' The button caption holds the mode. "Auswahl übernehmen" means the checkbox column is
            ' currently shown and the click applies it.
            If btnZeilen.Text = "Auswahl übernehmen" Then
                .Cols(1).Visible = False
                btnZeilen.Text = "Zeilen ein-/ausblenden" : btnZeilen.BackColor = Color.Honeydew
                ' Row 2 is never hidden. Every later row whose checkbox in column 1 is False is
                ' hidden and counted, so two unchecked rows give the note "2 Zeilen ausgeblendet".
                For zr As Integer = 3 To .Rows.Count - 1
                    If .GetData(zr, 1) = False Then 'unsichtbar setzen
                        .Rows(zr).Visible = False
                        ant += 1
                    Else
                        .Rows(zr).Visible = True
                    End If
                Next
                AlternateStyleLab()
                lblAnzX.Text = "HINWEIS: " & vbCrLf & "Es sind  " & ant & " Zeilen ausgeblendet"
            Else
                .Rows(1).Visible = False 'Zeile 1 unsichtbar setzen ( dort befinden sich die 'True/False-Daten)
                .Cols(1).Visible = True
                btnZeilen.Text = "Auswahl übernehmen" : btnZeilen.BackColor = Color.LightCoral
                For zr As Integer = 3 To .Rows.Count - 1
                    .Rows(zr).Visible = True
                    ' Per-row styles are cleared and the alternate colour is restored from fr, fg
                    ' and fb, so the view starts uncoloured while checkboxes are edited.
                    .Rows(zr).Style = Nothing
                Next
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                lblAnzX.Text = ""
                Dim m As String = "Sie finden in der Tabelle eine neue Spalte mit Checkboxen. " & vbCrLf & "(Siehe links in der Tabelle)" & vbCrLf & "Wollen Sie Zeilen ausblenden, deaktivieren Sie die zugehörigen Checkboxen" & vbCrLf & vbCrLf
                m &= "Nachdem Sie Ihre Einstellungen vorgenommen haben, klicken Sie auf den Button [Auswahl übernehmen]"
                MessageBox.Show(m, "Zeilen ausblenden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End With
    End Sub


    Private Sub btnOldSpOff_Click(sender As System.Object, e As System.EventArgs) Handles btnOldSpOff.Click
        If btnOldSpOff.Checked Then
            ' Column 6 holds the newest values and always stays visible. Only columns from 7 on
            ' are hidden or shown.
            For n As Integer = 7 To tabLabor.Cols.Count - 1
                tabLabor.Cols(n).Visible = False
            Next
            btnOldSpOff.Text = "Alte Werte einblenden"

        Else
            For n As Integer = 7 To tabLabor.Cols.Count - 1
                tabLabor.Cols(n).Visible = True
            Next
            btnOldSpOff.Text = "Alte Werte ausblenden"
        End If

    End Sub

    Private Sub btnEndLab_Click(sender As System.Object, e As System.EventArgs) Handles btnEndLab.Click
        ProgrammBeenden()
    End Sub

    Private Sub tlbDiagrLab_Click(sender As System.Object, e As System.EventArgs) Handles tlbDiagrLab.Click
        ' Together with the rAuswLab check below, this requires exactly one selected data row.
        If tabLabor.Rows.Selected.Count = 0 Then MessageBox.Show("Es ist keine Zeile (Laborwert) ausgewählt!" & vbCrLf & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
        If tabLabor.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es kann nur 1 Zeile (Laborwert) ausgewählt werden.", "Diagramm Laborwert", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Fewer than 7 columns means no value column at index 6.
        If tabLabor.Cols.Count < 7 Then MessageBox.Show("Um ein Diagramm anzuzeigen müssen mindestens 2 Spalten mit Daten vorhanden sein!", "Diagramm Laborwerte", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        If rAuswLab < 2 Then MessageBox.Show("Es ist keine Zeile ausgewählt!" & vbCrLf & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)") : Exit Sub
        Dim n, n1 As String : n = "" : n1 = ""
        With tabLabor
            'Durchschnitt-Wert ermitteln!
            txtDuLab.Text = CStr(.Aggregate(AggregateEnum.Average, rAuswLab, 6, rAuswLab, .Cols.Count - 1, AggregateFlags.None))
            ' The average covers columns 6 to last of the chosen row and is shown with two
            ' decimals, so 4 and 5 give "4,50". A result equal to formatted zero stops the
            ' diagram.
            txtDuLab.Text = Format(CStr(txtDuLab.Text), "Standard")
            If txtDuLab.Text = Format(0, "Standard") Then MessageBox.Show("In der ausgewählten Zeile konnten keine Laborwerte gefunden werden!", "Laborwerte", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub

            Dim bOk1 As Boolean = False
            Dim txOk As String = "In der ausgwählten Zeile befinden sich Spalten ohne numerischen Wert!" & vbCrLf
            txOk &= "Wählen Sie nur Zeilen mit gültigen Laborwerten aus." & vbCrLf
            txOk &= "Fehlende Werte können durch den ermittelten Durchschnittswert ersetzt werden." & vbCrLf & "Siehe Button [Durchschnittswert ermitteln]" & vbCrLf
            txOk &= vbCrLf & "Sollen jetzt die leeren Felder durch den Durchschnittswert ersetzt werden?"

            ' Only the first non-numeric cell asks the question. If the answer is No, the method
            ' exits before anything changes. After a Yes, that cell and every later gap receive
            ' the average without further prompting.
            For SpNr As Integer = 6 To .Cols.Count - 1
                If Not IsNumeric(.GetData(rAuswLab, SpNr)) Then
                    If bOk1 = False Then
                        If MessageBox.Show(txOk, "Laborwerte", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                            bOk1 = True
                        Else
                            Exit Sub
                        End If
                    End If
                    .SetData(rAuswLab, SpNr, txtDuLab.Text)
                End If
            Next
        End With

        ' The diagram fields are reset on each run. If no limit is found below, oW and uW stay 0.
        uW = 0 : oW = 0 : dWertA = 0 : max = 0 : DiagrNiere = False
        rAuswLab = tabLabor.Row  'tabLabor nur 1 Zeile ausgewählt
        tAuswLab = tabLabor.GetData(rAuswLab, 2)
        eAuswLab = tabLabor.GetData(rAuswLab, 4)

        If tabLabor.Cols.Count < 7 Then Exit Sub
        Dim z As Integer = 0
        Dim p As Integer = 0
        ' Anz is the number of value columns, for example 3 when the grid has 9 columns.
        Anz = 0
        With tabLabor
            For i As Integer = 6 To .Cols.Count - 1
                Anz += 1
            Next
            With tabLabor
                ' The index i + 6 walks the value columns. Minus signs are stripped, so a value
                ' such as "-3" is compared by its magnitude.
                For i As Integer = 0 To .Cols.Count - 7
                    Dim da As String = CType(.GetData(rAuswLab, i + 6), String)
                    If Not IsNothing(da) Then
                        da = da.Replace("-", "")
                    End If
                    If da > max Then max = da
                Next
            End With
            ' The minimum search starts from the maximum. The second pass also sums the values
            ' into dWertA for the average below.
            minWertA = max
            With tabLabor
                For i As Integer = 0 To .Cols.Count - 7
                    Dim da As String = CType(.GetData(rAuswLab, i + 6), String)
                    If Not IsNothing(da) Then
                        da = da.Replace("-", "")
                    End If
                    If da < minWertA Then minWertA = da
                    dWertA += da
                Next
            End With
            'y-Achsen- Bereich aufr. 'Minus 10%
            minWertA -= max / 10 'Max-Wert minus 1/10 Max-Wert

            dWertA /= Anz
            'Bemerkung: Wenn der Format-Befehl nicht ausgeführt war, wurden als "Leerwert" 0 Nachkommastellen angezeigt.
            dWertA = Format(dWertA, "Standard")
        End With

        Dim n2 As Integer = 0
        Dim n7 As Integer = 0
        Dim s As String = "-"
        Dim uw1 As Double = 0
        Dim CheckNum() As Char = New Char(9) {"1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "0"c}
        With tabLabor
            Try
                n = .GetData(rAuswLab, 5)
                'einen Sonderfall abchecken!
                If n.IndexOfAny(CheckNum) > -1 Then
                    ' The digit check above ensures the text has a number. Val only reads dots and
                    ' stops at the first non-numeric character, so "3,5 - 5,0" becomes "3.5 - 5.0"
                    ' and gives the lower limit 3.5.
                    n1 = n
                    n1 = n1.Replace((","), ("."))
                    Dim q As Double
                    q = Val(n1)
                    uw1 = q.ToString

                    'Den 1. Wert nicht auswerten innerhalb der Daten:
                    If n.Contains(s) Then
                        ' The limits come from the reference text in column 5. For "3,5 - 5,0"
                        ' the dash is at index 4, so 5 characters are removed and TrimStart leaves
                        ' "5,0", an upper limit of 5. For "< 5,0" the sign is removed, giving 5,
                        ' and the lower limit is 0 because Val stops at "<".
                        n2 = n.IndexOf("-") : n2 += 1  'den Bindestrich entfernen 
                        n = n.Remove(0, n2) : n = n.TrimStart 'die n2 Buchstaben entfernen
                        n = n.Replace((","), (".")) : oW = Val(n) 'obere Grenze
                    ElseIf n.Contains("<") Then
                        n2 = n.IndexOf("<") : n2 += 1
                        n = n.Remove(0, n2) : n = n.TrimStart 'die n2 Buchstaben entfernen
                        n = n.Replace((","), (".")) : oW = Val(n) 'obere Grenze
                    End If
                End If
                ' uW is also assigned when the text has no digit, which keeps it at 0.
                uW = uw1 'untere Grenze
            Catch ex As Exception
                ' After an error the full exception text is shown, but the diagram still opens
                ' with whatever limits were set.
                MessageBox.Show(ex.ToString)
            End Try
        End With
        ' All shared fields (uW, oW, dWertA, max, minWertA, Anz, tAuswLab, eAuswLab, rAuswLab and
        ' DiagrNiere) are set before this modal dialog opens.
        Dim myf1 As New frmDiagrLab : myf1.ShowDialog()

    End Sub 'End Private Sub tlbDiagrLab_Click

End Class
