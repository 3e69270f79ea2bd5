' Event handlers of the main form for three grids: the lab grid (tabLabor), the kidney grid
' (tabNiere) and the blood-sugar grid (tabZucker). For the lab and kidney grids, radio buttons
' switch between row selection and column-range selection, and buttons then show only the chosen
' value columns (index 6 and up) or all of them again. For blood sugar, the input fields are
' checked, written into the last or a new grid row, saved, sorted by date and time, and then
' reset. Enter keys and auto-advance move focus in a fixed chain: date, hour, minute, sugar value,
' bolus, and remark to the accept button.
Imports C1.Win.C1FlexGrid
Imports System
Imports Microsoft.VisualBasic
Imports Shell32

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region " Laborwerte- Funktionen"
    ''' <summary>
    ''' Marks each column of the current range as selected, hides every value column from index 6
    ''' on, then shows only the selected ones. Columns 0 to 5 are never hidden. Example: a selection
    ''' from column 8 to 10 leaves columns 0–5 and 8–10 visible. Redraw is off only while the
    ''' columns are hidden, which avoids a flicker for each column.
    ''' </summary>
    Private Sub btnSpAuswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpAuswahl.Click
        '<SUMMARY>Benutzerdefinierte Spalten anzeigen</SUMMARY>   

        Dim lCol As Integer
        Dim tmpCol As Integer
        Dim cr As CellRange
        Dim cl As Column
        With tabLabor
            ' noColCh stays True only around the loop that changes the column selection from code.
            noColCh = True
            cr = .Selection
            .Redraw = False

            For lCol = cr.c1 To cr.c2
                .Cols(lCol).Selected = True
            Next lCol
            noColCh = False

            '************ WERTE WIEDER SICHTBAR MACHEN ********************
            tmpCol = 0
            For tmpCol = 6 To .Cols.Count - 1
                .Cols(tmpCol).Visible = False
            Next
            .Redraw = True

            For Each cl In .Cols.Selected
                If cl.Index > 5 Then cl.Visible = True
            Next
        End With

        ' Once the view is filtered, only "show all" (and Button41) stays active, so the filter
        ' cannot be applied twice on top of itself.
        btnSpAuswahl.Enabled = False
        btnSpAuswahl.BackColor = Color.Honeydew
        btnDelSpLab.Enabled = False
        btnDelSpLab.BackColor = Color.Honeydew
        btnAlleSpLab.Enabled = True
        btnAlleSpLab.BackColor = Color.LightGreen
        Button41.Enabled = True
        Button41.BackColor = Color.Honeydew


    End Sub
    ''' <summary>
    ''' Makes every value column from index 6 on visible again and drops their selection, which
    ''' undoes btnSpAuswahl_Click.
    ''' </summary>
    Private Sub btnAlleSpLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlleSpLab.Click
        '<SUMMARY>Alle Spalten anzeigen</SUMMARY>

        Dim lColx As Integer


        With tabLabor
            .Redraw = False
            lColx = 0
            noColCh = True
            For lColx = 6 To .Cols.Count - 1
                .Cols(lColx).Visible = True
                .Cols(lColx).Selected = False
            Next lColx
            noColCh = False
            .Redraw = True
        End With

        btnAlleSpLab.Enabled = False
        btnAlleSpLab.BackColor = Color.Honeydew
        btnSpAuswahl.Enabled = False
        btnSpAuswahl.BackColor = Color.Honeydew
        btnDelSpLab.Enabled = False
        btnDelSpLab.BackColor = Color.Honeydew
        ' Checking this radio button raises optAuswZeilen_CheckedChanged if its state changes.
        ' That handler disables Button41 and enables btnAlleSpLab. The two lines below run after
        ' it, so Button41 ends up enabled.
        optAuswZeilen.Checked = True
        Button41.Enabled = True
        Button41.BackColor = Color.Honeydew


    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked. The grid
    ''' settings change only on checking, but the button states below are set in both cases.
    ''' </summary>
    Private Sub optAuswZeilen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAuswZeilen.CheckedChanged
        Dim cl As Column
        If optAuswZeilen.Checked = True Then
            With tabLabor
                ' Row mode: columns may be dragged, and rows are selected as in a list box. Any
                ' column selection left from column mode is cleared, so it cannot leak into the
                ' next filter.
                .AllowDragging = AllowDraggingEnum.Columns
                .SelectionMode = SelectionModeEnum.ListBox

                NoRoCoChg = True 'neu 219
                For Each cl In .Cols.Selected
                    .Cols(cl.Index).Selected = False
                Next
            End With

        End If
        Button41.Enabled = False
        Button41.BackColor = Color.Honeydew
        btnSpAuswahl.Enabled = False
        btnSpAuswahl.BackColor = Color.Honeydew
        btnDelSpLab.Enabled = False
        btnDelSpLab.BackColor = Color.Honeydew
        btnAlleSpLab.Enabled = True


    End Sub
    ''' <summary>
    ''' Column mode: column dragging is turned off and whole column ranges are selected. Selected
    ''' rows are cleared first. If a column beyond 0 is already the selection end (ColSel &gt; 0),
    ''' the filter buttons are enabled at once.
    ''' </summary>
    Private Sub optAuswSpalten_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAuswSpalten.CheckedChanged
        Dim rw As Row


        If optAuswSpalten.Checked = True Then

            With tabLabor
                .AllowDragging = AllowDraggingEnum.None
                .SelectionMode = SelectionModeEnum.ColumnRange

                NoRoCoChg = True 'neu 219
                For Each rw In .Rows.Selected
                    .Rows(rw.Index).Selected = False
                Next

                If .ColSel > 0 Then
                    btnSpAuswahl.Enabled = True
                    btnSpAuswahl.BackColor = Color.LightGreen
                    btnDelSpLab.Enabled = True
                    btnDelSpLab.BackColor = Color.LightGreen
                    Button41.Enabled = True
                    Button41.BackColor = Color.LightGreen
                End If

            End With
        End If


    End Sub

#End Region

#Region " Nieren- Funktionen "
    ''' <summary>
    ''' Same switch to row mode as optAuswZeilen_CheckedChanged, but for the kidney grid, and
    ''' without changing any buttons.
    ''' </summary>
    Private Sub optAuswRowNi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAuswRowNi.CheckedChanged
        Dim cl As Column

        If optAuswRowNi.Checked = True Then
            With tabNiere
                .AllowDragging = AllowDraggingEnum.Columns
                .SelectionMode = SelectionModeEnum.ListBox

                NoRoCoChg = True 'neu 219
                For Each cl In .Cols.Selected
                    .Cols(cl.Index).Selected = False
                Next
            End With
        End If

    End Sub
    ''' <summary>
    ''' Same switch to column-range mode as optAuswSpalten_CheckedChanged for the kidney grid. It
    ''' does not enable the filter buttons.
    ''' </summary>
    Private Sub optAuswSpNi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAuswSpNi.CheckedChanged
        'Nicht alle Sp
        Dim rw As Row

        If optAuswSpNi.Checked = True Then
            With tabNiere
                .AllowDragging = AllowDraggingEnum.None
                .SelectionMode = SelectionModeEnum.ColumnRange

                NoRoCoChg = True 'neu 219
                For Each rw In .Rows.Selected
                    .Rows(rw.Index).Selected = False
                Next

            End With
        End If
    End Sub
    ''' <summary>
    ''' Kidney version of btnSpAuswahl_Click: selects the current column range, hides columns 6 and
    ''' up, then shows only the selected ones among them.
    ''' </summary>
    Private Sub btnSpAuswNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpAuswNi.Click
        ' Button NUR Spalten selected- Button AKTIVIEREN
        Dim lCol As Integer
        Dim tmpCol As Integer
        Dim cr As CellRange
        Dim xcl As Column

        With tabNiere
            noColCh = True
            cr = .Selection
            .Redraw = False

            For lCol = cr.c1 To cr.c2
                .Cols(lCol).Selected = True
            Next lCol
            noColCh = False

            '************ WERTE WIEDER SICHTBAR MACHEN ********************
            tmpCol = 0
            For tmpCol = 6 To .Cols.Count - 1
                .Cols(tmpCol).Visible = False
            Next
            .Redraw = True

            For Each xcl In .Cols.Selected
                If xcl.Index > 5 Then xcl.Visible = True
            Next
        End With

        btnSpAuswNi.Enabled = False
        btnSpAuswNi.BackColor = Color.Honeydew
        btnDelSpNi.Enabled = False
        btnDelSpNi.BackColor = Color.Honeydew
        btnAlleSpNi.Enabled = True
        btnAlleSpNi.BackColor = Color.LightGreen

    End Sub
    ''' <summary>
    ''' Shows all kidney value columns again and clears their selection. It then checks the row-mode
    ''' radio button, which raises optAuswRowNi_CheckedChanged when the state changes.
    ''' </summary>
    Private Sub btnAlleSpNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlleSpNi.Click
        Dim lColn As Integer

        With tabNiere
            .Redraw = False

            lColn = 0
            noColCh = True
            For lColn = 6 To .Cols.Count - 1
                .Cols(lColn).Visible = True
                .Cols(lColn).Selected = False
            Next lColn
            noColCh = False
            .Redraw = True
        End With

        btnAlleSpNi.Enabled = False
        btnAlleSpNi.BackColor = Color.Honeydew
        btnSpAuswNi.Enabled = False
        btnDelSpNi.Enabled = False
        btnDelSpNi.BackColor = Color.Honeydew
        btnSpAuswNi.BackColor = Color.Honeydew

        optAuswRowNi.Checked = True
    End Sub
    Private Sub btnNiereEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNiereEnd.Click
        ProgrammBeenden()
    End Sub

    Private Sub tlbZuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbZuz.Click
        ' Starts Zuzahlungsrechner\Zuzahlungsrechner.exe from the program folder (the file whose
        ' presence shows tlbZuz) only if the file exists. Otherwise nothing happens.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Zuzahlungsrechner\Zuzahlungsrechner.exe") = False Then
        Else
            ' Path.Combine: Mono takes the program folder from the path it is started with.
            Dim pStandAlone As Process = System.Diagnostics.Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "Zuzahlungsrechner", "Zuzahlungsrechner.exe"))
        End If
    End Sub
    ''' <summary>
    ''' The menu entry reuses the toolbar handler; the Nothing arguments are not read there.
    ''' </summary>
    Private Sub mnuZuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZuz.Click
        tlbZuz_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Adds one blood-sugar reading from the input fields to tabZucker. The order is: demo row
    ''' limit, time prompt, value and range checks, write the row, save, reset the fields, sort, and
    ''' recompute. Any check that fails leaves the fields filled and the grid untouched.
    ''' </summary>
    Private Sub btnZuckerEingabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZuckerEingabe.Click
        'ZUCKER EINGABE übernehmen ---------- UPDATE übernehmen...

        If tabZucker.Rows.Count > 5 Then
            MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", "Einschränkung DEMO - Version", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            frmInfo.ShowDialog()
        Else

            Dim xDur As Integer = 0

            ' If the time is still 00:00, the user is asked to pick one. Answering Yes returns to
            ' the hour field. Answering No keeps 00:00 as the time of the reading.
            If txtStunden.Text = "00" And txtMinuten.Text = "00" Then
                Dim answerU As Boolean = MessageBox.Show("Sie müssen im Eingabefeld [Eingabe Stunde] eine Uhrzeit auswählen !  " & vbCrLf & "" & vbCrLf & "Wollen Sie jetzt eine Uhrzeit auswählen? ", "Uhrzeit auswählen", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes
                If answerU = True Then
                    txtStunden.Focus()
                    Exit Sub
                End If
            End If

            ' Round-tripping through the short date string drops the time of day, so column 1
            ' holds only the day. Rows then sort by day first and by the time text second.
            Dim keyDate As Date = CDate(dateZucker.Value.ToShortDateString)       'neu   Mi. 16.01.2013

            Dim vNow As Date = Now()    'neu   Mi. 16.01.2013

            Try
                ' A sugar value of "0" is rejected only while InsBE is False. Otherwise a row
                ' without a sugar value can be stored.
                If InsBE = False Then

                    If txtZuckerWert.Text = "0" Then    'Mi. 16.01.2013
                        MessageBox.Show("Geben Sie im Eingabefeld [Zuckerwert] einen Wert ein !  ", "Zuckerwerte eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtZuckerWert.Focus()
                        Exit Sub
                    End If

                End If

                ' Val reads only leading digits and gives 0 for text that is not a number. So "24"
                ' is rejected, but "ab" passes as hour 0.
                If Val(txtStunden.Text) > 23 Then
                    MessageBox.Show("Geben Sie im  Eingabefeld  [Stunde] einen gültigen Wert ein !  ", "Ungültige Uhrzeit", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtStunden.Focus()
                    Exit Sub
                End If

                If Val(txtMinuten.Text) > 59 Then
                    MessageBox.Show("Geben Sie im  Eingabefeld  [Minute] einen gültigen Wert ein !  ", "Ungültige Uhrzeit", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtMinuten.Focus()
                    Exit Sub
                End If


                With tabZucker
                    ' A grid with only one row gets a data row added, so row 1 exists to write
                    ' into.
                    If .Rows.Count = 1 Then .Rows.Count += 1

                    Dim cr1 As Integer = .Rows.Count - 1
                    ' The last row is reused when its columns 3 to 6 all read as zero. Otherwise a
                    ' new row is appended. Example: with 4 rows and sugar 120 in row 3, Rows.Count
                    ' becomes 5 and the reading goes to row 4.
                    If .GetData(cr1, 3) <> 0 Or .GetData(cr1, 4) <> 0 Or .GetData(cr1, 5) <> 0 Or .GetData(cr1, 6) <> 0 Then .Rows.Count += 1

                    If .Rows.Count > 1 Then
                        xDur = .Rows.Count - 1
                        .SetData(xDur, 1, keyDate)

                        .SetData(xDur, 2, txtStunden.Text & ":" & txtMinuten.Text)
                        .SetData(xDur, 3, txtZuckerWert.Text)
                        .SetData(xDur, 4, txtBolus.Text)
                        .SetData(xDur, 5, txtBasal.Text)
                        .SetData(xDur, 6, txtBE.Text)

                        If txtAnmZuck.Text = Nothing Then txtAnmZuck.Text = ""
                        .SetData(xDur, 7, txtAnmZuck.Text)
                    End If

                    ' With more than one data row, the cursor moves to the row just written.
                    If .Rows.Count > 2 Then .Row = .Rows.Count - 1
                End With

                btnZuckerEingabe.Enabled = False
                btnZuckerEingabe.BackColor = Color.WhiteSmoke


            Catch ex As Exception
                MessageBox.Show("Fehler in Modul Eingabe Blutdruckwerte " & ex.Message)
                ' The entry stays in the fields and the table is not saved, as after a failed
                ' blood-pressure entry.
                Exit Sub
            End Try

            ' Columns 1 to 7 are fitted to their content, with 22 extra pixels each.
            tabZucker.AutoSizeCols(1, 7, 22)

            ' The 7- and 14-entry filter buttons become available only once the grid has more than
            ' 7 or 14 rows.
            If tabZucker.Rows.Count > 7 Then
                btnFilter7.Enabled = True
            End If

            If tabZucker.Rows.Count > 14 Then btnFilter14.Enabled = True

            'Patient Zucker SICHERN >1.06 
            SaveTabZucker()


            ' The fields are reset to their start values. The sugar value "0" means the next entry
            ' needs a new value unless InsBE is set. The remark becomes a single space.
            txtStunden.Text = "00"
            txtMinuten.Text = "00"
            txtZuckerWert.Text = "0"
            txtBolus.Text = "0"
            txtBasal.Text = "0"
            txtBE.Text = "0"
            txtAnmZuck.Text = " "


            ' The sort is ascending over columns 1 to 2, date and then the "HH:MM" text. With
            ' two-digit parts, text order matches time order, so "09:30" comes before "10:05".
            Dim qx As SortFlags = SortFlags.Ascending
            tabZucker.Sort(qx, 1, 2)

            If tabZucker.Rows.Count > 2 Then btnFilterDate.Enabled = True

            ' The average is recomputed only after the new row is in and the grid is sorted.
            DurchschnZucker()


            ' Focus goes back to the date picker, ready for the next reading.
            dateZucker.Focus()
        End If
    End Sub
    Private Sub dateZucker_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateZucker.CloseUp
        txtStunden.Focus()
    End Sub
    ''' <summary>
    ''' SuppressKeyPress stops Enter from going on as a key press, so it only moves focus to the
    ''' hour field.
    ''' </summary>
    Private Sub dateZucker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dateZucker.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True '18-01-13 retStu 
            txtStunden.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Text that is not numeric, including an empty field, is reset to "0" with a message. A
    ''' numeric value other than the exact text "0" enables the accept button.
    ''' </summary>
    Private Sub txtZuckerWert_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZuckerWert.LostFocus
        If Not IsNumeric(txtZuckerWert.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtZuckerWert.Text = "0"
        Else
            If txtZuckerWert.Text = "" Or txtZuckerWert.Text = Nothing Then
                txtZuckerWert.Text = "0"
            End If

            If Not IsNumeric(txtZuckerWert.Text) Then txtZuckerWert.Text = "0"

            If Not txtZuckerWert.Text = "0" Then
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            End If
        End If

    End Sub
    Private Sub txtZuckerWert_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZuckerWert.GotFocus
        txtZuckerWert.SelectionStart = 0
        txtZuckerWert.SelectionLength = txtZuckerWert.TextLength
    End Sub
    Private Sub txtZuckerWert_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZuckerWert.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True '18-01-13 retStu 
            txtBolus.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only digits, Backspace, minus, comma and period get through; every other character is
    ''' swallowed. Any accepted key enables the accept button.
    ''' </summary>
    Private Sub txtZuckerWert_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZuckerWert.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Numbers
            Case 8 ' Backspace
            Case 45 ' minus
            Case 44 ' , komma
            Case 46 'pt.
            Case Else
                e.Handled = True
        End Select

        If Not e.Handled Then
            btnZuckerEingabe.Enabled = True
            btnZuckerEingabe.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub txtAnmZuck_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnmZuck.GotFocus
        txtAnmZuck.SelectionStart = 0
        txtAnmZuck.SelectionLength = txtAnmZuck.TextLength
    End Sub
    ''' <summary>
    ''' Any key in the remark field counts as an edit and enables the accept button. Enter jumps to
    ''' that button instead of inserting a line.
    ''' </summary>
    Private Sub txtAnmZuck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnmZuck.KeyDown
        btnZuckerEingabe.Enabled = True
        btnZuckerEingabe.BackColor = Color.LightGreen

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True '18-01-13 retStu 
            btnZuckerEingabe.Focus()
        End If
    End Sub
    Private Sub txtAnmZuck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnmZuck.KeyPress
        ' A typed double quote (character 34) is replaced by the default character instead of
        ' being inserted as a quote.
        If Asc(e.KeyChar) = 34 Then e.KeyChar = Nothing

        btnZuckerEingabe.Enabled = True
        btnZuckerEingabe.BackColor = Color.LightGreen

    End Sub
    ''' <summary>
    ''' A click selects the whole remark, the same as on focus, so typing replaces it.
    ''' </summary>
    Private Sub txtAnmZuck_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAnmZuck.MouseClick
        txtAnmZuck.SelectionStart = 0
        txtAnmZuck.SelectionLength = txtAnmZuck.TextLength


    End Sub
    Private Sub txtStunden_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStunden.DropDownClosed
        txtMinuten.Focus()
    End Sub
    Private Sub txtStunden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStunden.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True '18-01-13 retStu 
            txtMinuten.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Auto-advance after each key: if the value is above 23, a message shows and focus stays. A
    ''' two-digit hour of 10 or more, or "06" to "09", moves on to minutes. Example: "1" stays (it
    ''' could become 1x), "15" advances, "03" stays.
    ''' </summary>
    Private Sub txtStunden_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStunden.KeyUp
        Dim tmpStu As String
        tmpStu = txtStunden.Text

        If Val(txtStunden.Text) > 23 Then
            MessageBox.Show("Ungültige Eingabe, geben Sie eine gültige Zahl zwischen 00 und 23 ein!", "Eingabe Stunden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtStunden.Focus()
        Else
            If Val(txtStunden.Text) >= 10 Then
                txtMinuten.Focus()
            ElseIf tmpStu = "06" Or tmpStu = "07" Or tmpStu = "08" Or tmpStu = "09" Then
                txtMinuten.Focus()
            End If
        End If
    End Sub
    Private Sub txtStunden_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStunden.KeyPress
        If Asc(e.KeyChar) = 34 Then e.KeyChar = Nothing
    End Sub
    Private Sub txtMinuten_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinuten.DropDownClosed
        txtZuckerWert.Focus()
    End Sub
    Private Sub txtMinuten_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMinuten.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True '18-01-13 retStu 
            txtZuckerWert.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same auto-advance for minutes: above 59 shows a message. A value of 10 or more, or "01" to
    ''' "09", moves on to the sugar value. "00" and single digits such as "5" stay.
    ''' </summary>
    Private Sub txtMinuten_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMinuten.KeyUp
        Dim tmpMi As String
        tmpMi = txtMinuten.Text

        If Val(txtMinuten.Text) > 59 Then
            MessageBox.Show("Ungültige Eingabe, geben Sie eine gültige Zahl zwischen 00 und 59 ein!", "Eingabe Minuten", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtMinuten.Focus()
        Else
            If Val(txtMinuten.Text) >= 10 Then
                txtZuckerWert.Focus()
            ElseIf tmpMi = "01" Or tmpMi = "02" Or tmpMi = "03" Or tmpMi = "04" _
              Or tmpMi = "05" Or tmpMi = "06" Or tmpMi = "07" Or tmpMi = "08" _
              Or tmpMi = "09" Then
                txtZuckerWert.Focus()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Double quotes are blocked here as in the hour field. Any key in the minute field also
    ''' enables the sugar-value field.
    ''' </summary>
    Private Sub txtMinuten_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinuten.KeyPress
        If Asc(e.KeyChar) = 34 Then e.KeyChar = Nothing
        txtZuckerWert.Enabled = True
    End Sub
#End Region

End Class
