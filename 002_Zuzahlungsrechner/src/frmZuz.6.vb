' Handles the events of the co-payment form: it checks what is typed into the amount and comment
' boxes, filters and edits the rows of grdZuzahlung, prints the grid, and switches the tabs. Enter
' moves focus along a fixed chain: cboZuzahlung, then txtEuro, then txtAnmerkung, then
' btnEingaben. The form-level flags tie the handlers together. NoFiltern stops the filter combos
' from acting, xStart, tabEd and NoRowColChange stop the grid from editing, and SaveTabZuz records
' unsaved grid changes, which cboFilterZuz_SelectedIndexChanged writes out before it filters. The
' print and options code both use the colour fields fr, fg, fb and the Border value.
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports Shell32


Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    '+ Methoden Transaktionen ***************************************************************************************************************
#Region " Transaktionen "

    ''' <summary>
    ''' IsNumeric("") is False, so an empty box also shows the message and is reset to "0".
    ''' </summary>
    Private Sub txtEuro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEuro.LostFocus
        If Not IsNumeric(txtEuro.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtEuro.Text = "0"
        Else
            If txtEuro.Text = "" Or txtEuro.Text = Nothing Then txtEuro.Text = "0"
            If Not IsNumeric(txtEuro.Text) Then txtEuro.Text = "0"
            ' The text is compared as a string, so "0,00" is not equal to "0" and still enables
            ' btnEingaben.
            If txtEuro.Text <> "0" Then
                btnEingaben.Enabled = True
                btnEingaben.BackColor = Color.LightGreen
            End If
        End If
    End Sub

    Private Sub txtEuro_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEuro.GotFocus
        ' Selecting the whole amount means the first key typed replaces the old value.
        txtEuro.SelectionStart = 0
        txtEuro.SelectionLength = txtEuro.TextLength
    End Sub
    Private Sub txtEuro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEuro.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from reaching KeyPress and the text box.
            e.SuppressKeyPress = True
            txtAnmerkung.Focus()
        End If
    End Sub
    Private Sub txtEuro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEuro.KeyPress
        ' Codes 44 and 46 are comma and period, and 45 is minus. Keys.D0 to Keys.D9 (48 to 57) and
        ' Keys.Back (8) equal the character codes of the digits and of backspace.
        Select Case Asc(e.KeyChar)
            Case 44, 46
                ' IndexOf returns -1 when there is no comma, so a separator is accepted only if
                ' the text has no comma yet, or has one only at position 0. For example, "12"
                ' accepts "," but "12,5" (index 2) rejects it.
                If txtEuro.Text.IndexOf(",") < 1 Then
                    ' A period is turned into a comma, the decimal separator the amount uses.
                    If Asc(e.KeyChar) = 46 Then e.KeyChar = ","c
                    ' In an empty or fully selected box the separator becomes "0,". For example,
                    ' typing "." into an empty box gives "0,". In any other case the comma is
                    ' inserted normally, because Handled stays False.
                    If txtEuro.TextLength = 0 Or txtEuro.SelectionLength = txtEuro.TextLength Then
                        If txtEuro.SelectionLength > 0 Then txtEuro.Text = ""
                        txtEuro.AppendText("0,")
                        e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            Case Keys.D0 To Keys.D9, Keys.Back, 45
                btnEingaben.Enabled = True
                btnEingaben.BackColor = Color.LightGreen
            Case Else
                ' Every other key, letters included, is dropped.
                e.Handled = True
        End Select

    End Sub

    Private Sub cboZuzahlung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZuzahlung.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEuro.Focus()
        End If
    End Sub
    Private Sub cboZuzahlung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboZuzahlung.KeyPress
        ' Any typed character sets newItem to True. Nothing in these handlers sets it back.
        newItem = True
    End Sub

    Private Sub txtAnmerkung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnmerkung.GotFocus
        txtAnmerkung.SelectionStart = 0
        txtAnmerkung.SelectionLength = txtAnmerkung.TextLength
    End Sub
    Private Sub txtANmerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnmerkung.KeyPress
        ' A double quote (code 34) is replaced by the null character, so the quote itself is not
        ' entered into the comment.
        If Asc(e.KeyChar) = 34 Then e.KeyChar = vbNullChar
        ' Keys.Enter is 13, the carriage-return code, so pressing Enter moves focus to
        ' btnEingaben.
        If Asc(e.KeyChar) = Keys.Enter Then btnEingaben.Focus()
    End Sub

    Private Sub ButtonsReset()
        Dim i As Integer
        ' Setting only the caption below keeps the chosen entry under Mono: the same entry chosen
        ' again would then filter by the caption. The choice is cleared first.
        cboAnmerkung.SelectedIndex = -1
        cboFilterZuz.SelectedIndex = -1

        ' Row 0 is the fixed header, so only data rows from 1 onward are made visible again.
        For i = 1 To grdZuzahlung.Rows.Count - 1
            grdZuzahlung.Rows(i).Visible = True
        Next
        ' For cboMonat only the caption is set. Its selection is not cleared here.
        cboMonat.Text = "Filter Monat"
        cboAnmerkung.Text = "Filter Anmerkung"
        cboFilterZuz.Text = "Filter Zuzahlung"
        ' btnReset only loses its green colour here. It is not disabled.
        btnReset.BackColor = Color.WhiteSmoke

    End Sub
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ButtonsReset()
    End Sub
    Private Sub cboAnmerkung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAnmerkung.SelectedIndexChanged
        ' While NoFiltern is set, the combo can change without the rows being filtered.
        If NoFiltern Then Exit Sub

        Dim xAnm As String = ""

        ' Hiding the grid during the loop avoids a repaint for each row that changes.
        grdZuzahlung.Visible = False

        For j As Integer = 1 To grdZuzahlung.Rows.Count - 1
            ' Empty cells are written back as "", so the String variable and ToUpper never get
            ' Nothing. This changes the grid's data in column 7.
            If grdZuzahlung.GetData(j, 7) = Nothing Then grdZuzahlung.SetData(j, 7, "")
            xAnm = grdZuzahlung.GetData(j, 7)
            ' Upper-casing both sides makes the match ignore case. For example, a comment "rezept"
            ' stays visible under the caption "REZEPT", while "Rezept 2" is hidden.
            If xAnm.ToUpper = cboAnmerkung.Text.ToUpper Then
                grdZuzahlung.Rows(j).Visible = True
            Else
                grdZuzahlung.Rows(j).Visible = False
            End If
        Next

        grdZuzahlung.Visible = True

        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen

    End Sub

    Private Sub tlbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbPrintTabZuz.Click
        Dim pg1 As PrintDocument
        Dim chkPrint As Boolean = False
        Dim i As Integer = 0
        Dim txtHd As String
        ' The page header joins KontoName, today's long date and the current sum from txtSumme.
        txtHd = KontoName & "                     " & Today.ToLongDateString & "          Summe Zuzahlungen: " & " " & txtSumme.Text & " Euro"

        ' Akzenttabelle und Nummerierungsspalte ausblenden, Kopfbez. Farbe weiss
        With grdZuzahlung
            ' These style changes last only for the print. Each one is undone in both the Cancel
            ' branch and after PrintGrid, so any new temporary change has to be reverted in both
            ' places.
            .Styles.Alternate.BackColor = Color.White
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            .Styles.Fixed.BackColor = Color.White
            .Cols(0).Visible = False
            .AutoSizeCols(1, .Cols.Count - 1, 6)

            ' Ausgeblendete Spalten drucken
            .Cols(5).Visible = chkSpRezept.Checked
            .Cols(7).Visible = chkSpAnm.Checked
        End With

        ' Ausdruck über PrintDialog
        pg1 = grdZuzahlung.PrintParameters.PrintDocument
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            ' Wiederherstellen
            With grdZuzahlung
                ' The alternate row colour returns to the user colour fr, fg, fb, and BorderStyle
                ' returns to the stored Border value.
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .BorderStyle = Border
                .Cols(0).Visible = True
                .Cols(5).Visible = True
                .Cols(7).Visible = True
            End With
            Exit Sub
        End If
        ' The printer chosen in PrintDialog1 is copied into the grid's own PrintDocument, which
        ' PrintGrid then uses.
        pg1.PrinterSettings = PrintDialog1.PrinterSettings

        ' Seiteneinstellungen
        With pg1.DefaultPageSettings
            .Landscape = False
            ' PrintDocument margins are in hundredths of an inch, so this gives 1.5 in left, 2 in
            ' top and 1.2 in bottom.
            .Margins.Left = 150
            .Margins.Top = 200
            .Margins.Bottom = 120
        End With

        With grdZuzahlung

            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)

            ' The preview window opens at the size of this form.
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height

            ' Achtung!
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1.0
            ' The grid fills {0} and {1} in the footer with the page number and the page count.
            .PrintGrid("Zuzahlung", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, txtHd, vbTab & "Seite {0} von {1}")

            ' Wiederherstellen
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
            .Styles.Fixed.BackColor = Color.WhiteSmoke
            .BorderStyle = Border
            .Cols(0).Visible = True
            .Cols(5).Visible = True
            .Cols(7).Visible = True
        End With

    End Sub

    Private Sub grdZuzahlung_ComboCloseUp(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdZuzahlung.ComboCloseUp
        Dim dtDat As Date

        If e.Col = 2 Then
            ' IsDate also accepts text that can be read as a date, not only values that are
            ' already Date.
            If IsDate(grdZuzahlung(e.Row, 2)) Then     'Test with IsDate not Typeof

                dtDat = Nothing
                dtDat = dtDat.ToShortDateString

                dtDat = Me.grdZuzahlung.Editor.Text
                ' A date picked in column 2 marks the table as changed.
                SaveTabZuz = True

            End If
        End If

    End Sub
    Private Sub grdZuzahlung_ComboDropDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdZuzahlung.ComboDropDown
        ' Just opening a drop-down in any column marks the table as changed, even if the user
        ' picks nothing.
        SaveTabZuz = True
    End Sub
    Private Sub grdZuzahlung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdZuzahlung.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete empties only the current cell, not the row, and does not set SaveTabZuz.
            grdZuzahlung.Item(grdZuzahlung.Row, grdZuzahlung.Col) = ""
        End If
    End Sub

    ' Zugelassene Operanden in Beträge-Spalte
    Private Sub grdZuzahlung_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles grdZuzahlung.KeyPressEdit
        ' In amount column 6, comma, period, digits and backspace are allowed and mark the table
        ' as changed. Everything else is rejected.
        If e.Col = 6 Then
            ' Unlike txtEuro, this column does not accept a minus sign, and a period is not turned
            ' into a comma.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    SaveTabZuz = True
                Case Keys.D0 To Keys.D9, Keys.Back
                    SaveTabZuz = True
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub grdZuzahlung_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdZuzahlung.AfterEdit
        Dim dtDate As Date
        If e.Col = 2 Then
            If IsDate(grdZuzahlung(e.Row, 2)) Then
                dtDate = Nothing
                dtDate = dtDate.ToShortDateString
                dtDate = grdZuzahlung(e.Row, 2)
            End If
        End If

    End Sub

    Private Sub grdZuzahlung_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles grdZuzahlung.AfterRowColChange
        ' xStart stops the handler from acting while the form is starting.
        If xStart Then Exit Sub
        ' Clicking the numbering column switches to ListBox mode, so whole rows can be selected
        ' and deleted. This check comes before the tabEd test, so it works even when editing is
        ' off.
        If grdZuzahlung.MouseCol = 0 Then
            grdZuzahlung.SelectionMode = SelectionModeEnum.ListBox
            mnuZuzDelRow.Enabled = True
            btnDelZuz.Enabled = True
            Exit Sub
        End If
        ' Without tabEd, moving to a cell never starts an editor.
        If Not tabEd Then Exit Sub


        If grdZuzahlung.Row < 1 Then Exit Sub
        If NoRowColChange Then Exit Sub

        Dim row As Integer = -1, col As Integer = -1

        Try
            With grdZuzahlung
                row = .Row
                col = .Col

                If row <= 0 Then Exit Sub

                ' Columns 3 and 4 switch back to Cell mode before editing. Columns 6 and 7 keep
                ' the current SelectionMode, so they stay in ListBox mode after a click on column
                ' 0. Column 5 does nothing.
                Select Case col
                    Case 4
                        .SelectionMode = SelectionModeEnum.Cell
                        .Select(row, col)
                        .StartEditing(row, col)

                        Dim varTitel As String = .GetData(row, 4)
                        If Not IsNothing(varTitel) Then
                            ' The whole old value is selected in the editor, so typing replaces
                            ' it.
                            editorTxt.SelectionStart = 0
                            editorTxt.SelectionLength = varTitel.Length
                        End If
                    Case 3
                        .SelectionMode = SelectionModeEnum.Cell
                        .Select(row, col)
                        .StartEditing(row, col)

                        Dim varAnrede As String = .GetData(row, 3)
                        If Not IsNothing(varAnrede) Then
                            editorTxt.SelectionStart = 0
                            editorTxt.SelectionLength = varAnrede.Length
                        End If
                    Case 5
                    Case 6
                        .Select(row, col)
                        .StartEditing(row, col)
                        ' An empty amount is set to 0 before it is read, so varBetrag gets "0"
                        ' rather than Nothing.
                        If .GetData(row, 6) = Nothing Then .SetData(row, 6, 0)
                        Dim varBetrag As String = .GetData(row, 6)
                        If Not IsNothing(varBetrag) Then
                            editorBetrTxt.SelectionStart = 0
                            editorBetrTxt.SelectionLength = varBetrag.Length
                        End If
                    Case 7
                        .Select(row, col)
                        .StartEditing(row, col)
                        If .GetData(row, 7) = Nothing Then .SetData(row, 7, "")
                        Dim varAnmerkung As String = .GetData(row, 7)
                        If Not IsNothing(varAnmerkung) Then
                            editorTxt.SelectionStart = 0
                            editorTxt.SelectionLength = varAnmerkung.Length
                        End If
                End Select
                ' Once the guards are passed, every column from 1 onward marks the table as
                ' changed, even 1, 2 and 5, which start no editor.
                SaveTabZuz = True
            End With 'grdZuzahlung

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub grdZuzahlung_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdZuzahlung.SelChange
        If xStart Then Exit Sub
        Dim selrow As Integer
        ' Any selection of one or more rows enables both delete controls. No selected rows
        ' disables both.
        selrow = grdZuzahlung.Rows.Selected.Count
        If selrow > 1 Then
            mnuZuzDelRow.Enabled = True
            btnDelZuz.Enabled = True
        ElseIf selrow = 1 Then
            mnuZuzDelRow.Enabled = True
            btnDelZuz.Enabled = True
        Else
            mnuZuzDelRow.Enabled = False
            btnDelZuz.Enabled = False
        End If

    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ProgrammBeenden()

    End Sub

    Private Sub cboFilterZuz_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilterZuz.SelectedIndexChanged
        If NoFiltern Then Exit Sub
        ' Pending grid edits are saved before rows are hidden, so the changes are stored while all
        ' rows are still shown.
        If SaveTabZuz Then SaveTabelleZuz() ' Änderung bei Monatszahlung müssen gespeichert werden

        ' The entry at index 0 shows every row and disables btnReset.
        If cboFilterZuz.SelectedIndex = 0 Then
            ' Redraw is switched off so the grid paints only once after the loop.
            grdZuzahlung.Redraw = False
            If grdZuzahlung.Rows.Count > 1 Then
                For i As Integer = 1 To grdZuzahlung.Rows.Count - 1
                    grdZuzahlung.Rows(i).Visible = True
                Next
            End If
            grdZuzahlung.Redraw = True
            btnReset.BackColor = Color.WhiteSmoke
            btnReset.Enabled = False

            Exit Sub
        End If

        ' Unlike the comment filter, this match is case-sensitive.
        Dim ZuzMonat As String = cboFilterZuz.Text

        grdZuzahlung.Redraw = False
        If grdZuzahlung.Rows.Count > 1 Then
            For i As Integer = 1 To grdZuzahlung.Rows.Count - 1
                ' A row stays visible only when its kind (column 4) equals the chosen entry exactly.
                If grdZuzahlung.GetData(i, 4) = ZuzMonat Then
                    grdZuzahlung.Rows(i).Visible = True
                Else
                    grdZuzahlung.Rows(i).Visible = False
                End If
            Next
        End If
        grdZuzahlung.Redraw = True
        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen
    End Sub
    Private Sub RegisterZuzAktualisieren()
        ' Copies the form-level values nam, chronk, ehep, kind and sozial into the controls.
        cboNameMitgl.Text = nam
        chkCronKrank.Checked = chronk
        ' lblProzent is set only when chronk is True. Otherwise it keeps its old text.
        If chronk Then lblProzent.Text = "1"
        chkEhePart.Checked = ehep
        If chkEhePart.Checked Then
            lblAnzEhep.Text = "1"
        Else
            lblAnzEhep.Text = "0"
        End If
        lblKinder.Value = kind
        chkSozialhilfe.Checked = sozial
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If edOpt Then
            ' Changed options are saved on any tab switch, before the new tab is set up.
            edOpt = False
            SaveOptionen()
        End If

        If tabPersShow And edBrutto Then
            ' edBrutto is cleared before the question, so SelectTab(1) raising this event again
            ' does not ask a second time.
            edBrutto = False
            If MessageBox.Show("Sollen die Änderungen der Personen-Daten gespeichert werden ?  ", "Daten Personen", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                TabControl1.SelectTab(1)
                MessageBox.Show("Benutzen Sie zum Speichern den Button [Änderungen übernehmen]  ", "Speichern Daten Personen", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Both print buttons are disabled first. Only the case for the new tab enables its own.
        tlbPrintPersonen.Enabled = False
        tlbPrintTabZuz.Enabled = False
        Select Case TabControl1.SelectedIndex
            Case 0
                tabPersShow = False
                tlbPrintTabZuz.Enabled = True
                tlbEdTabPers.Enabled = False
                tlbEdTabZuz.Enabled = True
                mnuTabZuz.Enabled = True
                cboNameMitgl.Focus()
            Case 1
                tabPersShow = True
                tlbPrintPersonen.Enabled = True
                mnuTabZuz.Enabled = False
                tlbEdTabZuz.Enabled = False
                tlbEdTabPers.Enabled = True
                ' All five income boxes must hold numbers, because CDbl fails on any other text.
                lblBrutto.Text = CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + _
                                CDbl(txtEink4.Text) + CDbl(txtEink5.Text)
                ' The "Standard" format shows the total with two decimal places.
                lblBrutto.Text = Format(lblBrutto.Text, "Standard")
                ' This sums column 6 over every data row from 1 to the last. With only the header
                ' row, lblBruttoGes keeps its text.
                If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
                lblBruttoGes.Text = Format(lblBruttoGes.Text, "Standard")
                If newBenutzer Then
                    ' The flag is cleared first, so the new user's data is filled in only on the
                    ' first visit to this tab.
                    newBenutzer = False
                    txtMitglName.Text = nam
                    cboMitglName.Text = txtMitglName.Text
                    txtKk.Text = kk
                    txtVers.Text = versnr
                    txtEink1.Text = eink1
                    txtEink2.Text = eink2
                    txtEink3.Text = eink3
                    txtEink4.Text = eink4
                    txtEink5.Text = eink5
                    lblBrutto.Text = brutto
                    ' frmAnlegen has already written the person's row to Personen.dat.
                    If tabPersonen.Rows.Count < 2 Then SaveTabPersonen()
                    If chkEhePart.Checked Then
                        If MessageBox.Show("Sie hatten die Checkbox [Ehepartner] aktiviert." & vbCrLf & _
                                            "Sollen jetzt die Daten des Ehepartners erfasst werden?", "Ehepartner hinzufügen", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                            ' Answering No here continues with the children prompt below.
                        Else
                            btnEhepartner_Click(Nothing, Nothing)
                        End If
                    End If
                    ' The wording of the question depends on the count: one child or several.
                    ' Answering No leaves the handler.
                    If lblKinder.Value > 0 Then
                        If lblKinder.Value = 1 Then
                            If MessageBox.Show("Sie hatten ein [Kind] angegeben." & vbCrLf & _
                                               "Sollen jetzt die Daten des Kindes erfasst werden?", "Kind hinzufügen", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            Else
                                btnKinder_Click(Nothing, Nothing)
                            End If
                        ElseIf lblKinder.Value > 1 Then
                            If MessageBox.Show("Sie hatten " & lblKinder.Value & " Kinder angegeben." & vbCrLf & _
                                               "Sollen jetzt die Daten der Kinder erfasst werden?", "Kinder hinzufügen", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            Else
                                btnKinder_Click(Nothing, Nothing)
                                ' btnKinder_Click captures one child at a time, so the user is
                                ' told how to add the rest.
                                MessageBox.Show("Über den Button [Kind hinzufügen] können Sie weitere Kinder hinzufügen.", _
                                                  "Kinder hinzufügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End If
            Case 2
                tabPersShow = False
                chkFontSize.SelectedItem = 1
                tlbEdTabZuz.Enabled = False
                tlbEdTabPers.Enabled = False
                mnuTabZuz.Enabled = False
                ' The bank tab is loaded each time it is selected.
                LadeBank()
            Case 3
                tabPersShow = False
                mnuTabZuz.Enabled = False
                tlbEdTabZuz.Enabled = False
                tlbEdTabPers.Enabled = False
                ' The colour buttons show the stored colours: lr, lg, lb for the persons table and
                ' fr, fg, fb for the co-payment table.
                btnAltTabPers.BackColor = Color.FromArgb(lr, lg, lb)
                btnAltTabZuz.BackColor = Color.FromArgb(fr, fg, fb)
                TabOptionen()

                ' Linien values 0, 1, 6, 4 and 3 each select one option. Any other value leaves
                ' every option unchecked.
                Select Case Linien
                    Case 0
                        optNoLine.Checked = True
                    Case 1
                        optFlachLine.Checked = True
                    Case 6
                        optExcelLine.Checked = True
                    Case 4
                        optExplLine.Checked = True
                    Case 3
                        optDataLine.Checked = True
                End Select

                ' Border also sets the grid's BorderStyle when printing ends. Only 0, 1 and 4 tick
                ' an option here, and any other value leaves all of them unticked.
                Select Case Border
                    Case 0
                        optOhneBorder.Checked = True
                    Case 1
                        optBorderFlach.Checked = True
                    Case 4
                        optBorder.Checked = True
                End Select
        End Select
    End Sub
    Private Sub tlbBeenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbBeenden.Click
        ' The toolbar button and btnEndLab_Click both end the program through ProgrammBeenden.
        ProgrammBeenden()
    End Sub
    Private Sub btnEndLab_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ProgrammBeenden()
    End Sub


#End Region

End Class
