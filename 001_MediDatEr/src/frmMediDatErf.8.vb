' Event handlers for the blood pressure grid, the main tab control and adding a lab value column.
' The number of selected blood pressure rows decides which filter, print, diagram and delete
' buttons are enabled. Other handlers hide rows, either keeping only the selection or matching the
' time-of-day combo, or switch the grid between read-only ListBox selection and cell editing.
' Switching tabs first hides every tab-specific toolbar item, then shows those for the chosen tab
' and stores its index in register. Shared flags such as SaveTab, tabEd, tabEdLab, NoRoCoChg and
' NoSpEntf carry state between these handlers and the form's other code.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic


Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the buttons from the selected row count. With 3 rows selected, filter, print and
    ''' diagram turn green and delete coral. With exactly 1 row only delete is enabled. With 0 rows
    ''' everything goes yellow and is disabled. The 1-row branch does not touch tlbHiLoNurAusw, so
    ''' it keeps whatever state it had before.
    ''' </summary>
    Private Sub tabBlutdruck_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabBlutdruck.SelChange
        ' Selektreihen in Tabelle Blutdruck

        Dim iRowCount As Integer = tabBlutdruck.Rows.Selected.Count

        ' Bei mehr als 1 Zeile selektiert
        If iRowCount > 1 Then
            btnSelected.Enabled = True
            btnSelected.BackColor = Color.LightGreen
            btnPrintAuswBl.Enabled = True
            btnPrintAuswBl.BackColor = Color.LightGreen
            btnDiagrAuswBl.Enabled = True
            tlbHiLoNurAusw.Enabled = True
            btnDiagrAuswBl.BackColor = Color.LightGreen
            btnDelZeile.Enabled = True
            btnDelZeile.BackColor = Color.LightCoral
        ElseIf iRowCount = 1 Then
            ' nur Löschen erlauben, nicht signifikant, Button abschalten
            btnDelZeile.Enabled = True
            btnDelZeile.BackColor = Color.LightCoral
            btnSelected.Enabled = False
            btnSelected.BackColor = Color.LightGoldenrodYellow
            btnPrintAuswBl.Enabled = False
            btnPrintAuswBl.BackColor = Color.LightGoldenrodYellow
            btnDiagrAuswBl.Enabled = False
            btnDiagrAuswBl.BackColor = Color.LightGoldenrodYellow


        Else
            ' keine Zeile selektiert all Buttons abschalten
            btnSelected.Enabled = False
            btnSelected.BackColor = Color.LightGoldenrodYellow
            btnPrintAuswBl.Enabled = False
            btnPrintAuswBl.BackColor = Color.LightGoldenrodYellow
            btnDiagrAuswBl.Enabled = False
            tlbHiLoNurAusw.Enabled = False
            btnDiagrAuswBl.BackColor = Color.LightGoldenrodYellow
            btnDelZeile.Enabled = False
            btnDelZeile.BackColor = Color.LightGoldenrodYellow
        End If

    End Sub

    ''' <summary>
    ''' Filters the grid down to the current selection. Every data row is hidden first, and then
    ''' each selected row is made visible again, so only the selection remains on screen.
    ''' </summary>
    Private Sub btnSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelected.Click
        ' Auswahl treffen: nur ausgewählte Zeilen sichtbar machen, alle anderen unsichtbar
        tabBlutdruck.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox

        With Me.tabBlutdruck
            Dim iCell As Integer = 0
            Dim sel As Row
            .Redraw = False
            iCell = 0

            ' Starting at Rows.Fixed leaves the header rows visible.
            For iCell = .Rows.Fixed To .Rows.Count - 1
                .Rows(iCell).Visible = False
            Next


            .Redraw = True

            ' Nur ausgewählte Zeilen sichtbar lassen
            For Each sel In .Rows.Selected
                sel.Visible = True
            Next
        End With

        'zeige Button alle Zeilen, die ausgebelendeten wieder anzeigen
        btnBlutdAlle.Enabled = True
        btnBlutdAlle.BackColor = Color.LightGreen
        btnSelected.BackColor = Color.LightGoldenrodYellow
        btnSelected.Enabled = False
        btnPrintAuswBl.Enabled = False
        btnPrintAuswBl.BackColor = Color.LightGoldenrodYellow
        btnDiagrAuswBl.Enabled = False
        tlbHiLoNurAusw.Enabled = False
        btnDiagrAuswBl.BackColor = Color.LightGoldenrodYellow

        ' Restyles the grid after the set of visible rows has changed.
        Call AlternateStyleBlutdr()
    End Sub

    ''' <summary>
    ''' Toggles edit mode for the blood pressure grid. Checked sets tabEd, makes columns 2 to 8
    ''' editable, switches to Cell selection, disables the selection-based buttons and clears all
    ''' row selections. Unchecked reverses this and restores ListBox selection. The extra column
    ''' padding passed to AutoSizeCols is 24 while editing and 20 otherwise, leaving room for cell
    ''' buttons.
    ''' </summary>
    Private Sub chkEditTab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEditTab.Click
        'Switch allow editing to true for all columns with coloring
        dim iCol As Integer = 0

        With Me.tabBlutdruck
            If chkEditTab.Checked = True then
                tabEd = True
                ' Only columns 2 to 8 are switched; any other columns keep their current
                ' AllowEditing setting.
                For iCol = 2 To 8
                    .Cols(iCol).AllowEditing = True
                Next iCol
                .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell

                chkEditTab.Text = "Editieren beenden"
                chkEditTab.BackColor = Color.LightGreen
                System.Windows.Forms.MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden. ", "Tabelle editieren", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                .ShowButtons = ShowButtonsEnum.Always

                .AutoSizeCols(2, .Cols.Count - 1, 24)

                btnSelected.Enabled = False
                btnSelected.BackColor = Color.LightGoldenrodYellow
                btnPrintAuswBl.Enabled = False
                btnPrintAuswBl.BackColor = Color.LightGoldenrodYellow
                btnDiagrAuswBl.Enabled = False
                tlbHiLoNurAusw.Enabled = False
                btnDiagrAuswBl.BackColor = Color.LightGoldenrodYellow
                btnDelZeile.Enabled = False
                btnDelZeile.BackColor = Color.LightGoldenrodYellow
                .Redraw = False
                ' iCol is reused here as a row index. Clearing the selection from row 1 onward
                ' means no stale selection can re-enable the selection buttons after editing ends.
                For iCol = 1 To .Rows.Count - 1
                    .Rows(iCol).Selected = False
                Next

                .Redraw = True
            Else
                tabEd = False
                .Redraw = False
                For iCol = 2 To 8
                    .Cols(iCol).AllowEditing = False
                Next
                .Redraw = True

                chkEditTab.Text = "Tabelle editieren"
                chkEditTab.BackColor = Color.LightGoldenrodYellow

                .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                .ShowButtons = ShowButtonsEnum.WhenEditing

                .AutoSizeCols(2, .Cols.Count - 1, 20)
            End If
        End With
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Call ProgrammBeenden()
    End Sub

    ''' <summary>
    ''' Deletes the selected rows after a Yes/No confirmation. The nested guards do nothing when the
    ''' grid has fewer than 3 rows, when the cursor row is 0 or 1, or when nothing is selected. Rows
    ''' 0 and 1 are treated as non-data rows, as in the time-of-day filter loop.
    ''' </summary>
    Private Sub btnDelZeile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelZeile.Click
        ' löscht selektierte Zeile in Blutdrucktabelle nach Bestätigung
        If tabBlutdruck.Rows.Count < 3 Then
        Else
            If tabBlutdruck.Row < 2 Then
            Else
                If tabBlutdruck.Rows.Selected.Count = 0 Then
                Else
                    Dim vbDel As DialogResult
                    vbDel = System.Windows.Forms.MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & vbNewLine & "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", "Zeilen löschen", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Warning)

                    If vbDel = DialogResult.No Then
                        Exit Sub
                    End If

                    Dim row As Row
                    With Me.tabBlutdruck
                        For Each row In .Rows.Selected
                            .Rows.Remove(row)
                        Next
                    End With
                    btnDelZeile.Enabled = False
                    btnDelZeile.BackColor = Color.LightGoldenrodYellow
                    ' SaveTab marks unsaved changes; the time-of-day filter calls SaveTabelle when
                    ' it finds this set.
                    SaveTab = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Filters rows by the time-of-day combo. Nothing happens while NoFiltern is True. Pending
    ''' changes are saved first. Index 0 shows all rows from 2 onward and disables btnReset. Any
    ''' other entry keeps visible only the rows whose column 7 equals the combo text.
    ''' </summary>
    Private Sub cboTageszeit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTageszeit.SelectedIndexChanged
        ' selektiert die anzuzeigenden Zeilen
        If NoFiltern = True Then Exit Sub

        If SaveTab = True Then Call SaveTabelle()


        Dim iRow As Integer
        If Me.cboTageszeit.SelectedIndex = 0 Then
            With Me.tabBlutdruck
                .Redraw = False
                If .Rows.Count > 2 Then
                    For iRow = 2 To .Rows.Count - 1
                        .Rows(iRow).Visible = True
                    Next
                End If

                .Redraw = True
                Me.btnReset.BackColor = Color.WhiteSmoke
                Me.btnReset.Enabled = False
            End With
        Else
            Dim Stest As String = Me.cboTageszeit.Text
            With Me.tabBlutdruck
                .Redraw = False
                If .Rows.Count > 2 Then
                    For iRow = 2 To .Rows.Count - 1
                        ' The comparison is an exact match against column 7. For example, with
                        ' combo text T, a row holding T stays visible, while rows holding anything
                        ' else, including empty cells, are hidden.
                        If (.GetData(iRow, 7) = Stest) Then
                            .Rows(iRow).Visible = True
                        Else
                            .Rows(iRow).Visible = False
                        End If
                    Next
                End If

                .Redraw = True
                ' btnReset is only enabled while a time-of-day filter is active.
                Me.btnReset.Enabled = True
                Me.btnReset.BackColor = Color.LightGreen
            End With
        End If
    End Sub

    ''' <summary>
    ''' On every tab switch Timer1 is stopped, all tab-specific toolbar items are hidden and
    ''' mnuDiabetesExp is disabled. The Select Case then re-enables only what the new tab needs and
    ''' stores the tab index (0 to 5) in register.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Timer1.Enabled = False

        tlbPrint.Visible = False
        tlbDiagramm.Visible = False

        tlbHiLo.Visible = False
        tlbDiagrLab.Visible = False

        tlbPrintLaborWerte.Visible = False
        tlbPrintMediPlan.Visible = False


        tlbPrintNiere.Visible = False
        tlbDiagrNiere.Visible = False

        tlbPrintZucker.Visible = False
        tlbDiagrZucker.Visible = False

        tlbPrintDiab.Visible = False
        tlbDiagrHbA1c.Visible = False

        mnuDiabetesExp.Enabled = False

        Select Case Me.TabControl1.SelectedIndex
            Case 0
                tlbPrint.Visible = True
                tlbDiagramm.Visible = True
                tlbHiLo.Visible = True

                mnuTabelleLab.Enabled = False
                mnuTabNiere.Enabled = False
                mnuTabBlutdr.Enabled = True

                register = 0
                ' Bei Wechsel auf Blutdrucktab die letzte Zeile markieren
                If tabBlutdruck.Rows.Count > 3 Then
                    tabBlutdruck.Row = tabBlutdruck.Rows.Count - 1
                End If

                Dim sOrt As C1.Win.C1FlexGrid.SortFlags = C1.Win.C1FlexGrid.SortFlags.Ascending
                tabBlutdruck.Sort(sOrt, 2)

                AlternateStyleBlutdr()

                Me.txtObWert.Focus()

            Case 1
                ' Laborereiter

                tlbPrintLaborWerte.Visible = True
                tlbDiagrLab.Visible = True

                mnuTabelleLab.Enabled = True
                mnuTabNiere.Enabled = False
                mnuTabBlutdr.Enabled = False

                lblHinweisLab.Text = "Zuerst Datum auswählen, dann Mausklick" & vbNewLine & "auf Button   [Neue Werte eingeben]"

                register = 1

                ' Timer1 runs only while the lab tab is shown, because every tab switch disables
                ' it again at the top of this handler.
                Timer1.Enabled = True

                AlternateStyleLab()

            Case 2
                ' Niere
                register = 2
                tlbPrintNiere.Visible = True
                tlbDiagrNiere.Visible = True

                mnuTabelleLab.Enabled = False
                mnuTabNiere.Enabled = True
                mnuTabBlutdr.Enabled = False

                lblHinweisNiere.Text = "Wählen sie zuerst ein Datum aus" & vbNewLine & _
                "Klicken sie anschließend auf den Button " & vbNewLine & _
                "[Neue Werte eingeben]"

            Case 3
                ' Zuckerwerte
                Dim iR As Integer = 0

                tlbPrintZucker.Visible = True
                tlbDiagrZucker.Visible = True

                mnuTabelleLab.Enabled = False
                mnuTabNiere.Enabled = False
                mnuTabBlutdr.Enabled = False

                ' The filter buttons are enabled once the row count exceeds 2, 7 or 14. For
                ' example, 10 rows enable the date and 7-day filters but not the 14-day one. They
                ' are never disabled here, so they stay enabled from earlier visits.
                If tabZucker.Rows.Count > 2 Then btnFilterDate.Enabled = True
                If tabZucker.Rows.Count > 7 Then btnFilter7.Enabled = True
                If tabZucker.Rows.Count > 14 Then btnFilter14.Enabled = True


                ' When InsBE is set, the insulin columns 4 to 6 and their input fields are shown.
                ' When it is False, nothing is hidden here.
                If InsBE = True Then
                    chkShowInsulin.Checked = True
                    tabZucker.Cols(4).Visible = True
                    tabZucker.Cols(5).Visible = True
                    tabZucker.Cols(6).Visible = True
                    lblBolus.Visible = True
                    lblBasal.Visible = True
                    lblBE.Visible = True
                    txtBolus.Visible = True
                    txtBasal.Visible = True
                    txtBE.Visible = True
                End If

                With Me.cboAnmZucker
                    mnuDiabetesExp.Enabled = True

                    Try
                        .Items.Clear()
                        ' Fills the note combo from column 7 of each row from 1 onward, skipping
                        ' empty notes. A read error shows a message, and the method still goes on
                        ' to deduplicate and compute averages.
                        For iR = 1 To tabZucker.Rows.Count - 1
                            If tabZucker.GetData(iR, 7) <> "" Then .Items.Add(tabZucker.GetData(iR, 7))
                        Next
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show("Fehler beim Lesen der Liste Anmerkung")
                    End Try
                End With

                ' Doppelte Einträge löschen
                With cboAnmZucker.Items
                    Dim Anm(.Count - 1) As String
                    .CopyTo(Anm, 0)
                    .Clear()
                    For iR = 0 To Anm.Length - 1
                        If Not .Contains(Anm(iR)) Then
                            .Add(Anm(iR))
                        End If
                    Next
                End With

                Call DurchschnZucker()

                ' ladeNorm is set before LadeNormZucker is called, so the norm values load only on
                ' the first visit to this tab.
                If ladeNorm = False Then
                    ladeNorm = True
                    Call LadeNormZucker()
                End If

                lblWerte.Text = "Diabetes Nüchternwerte Durchschnitt 80 - 130 mg/dl (5,6 - 6,9mmol/l) anpassen >>"

                AlternateStyleZuck()

                Me.dateZucker.Focus()

                register = 3

            Case 4
                ' HbA1cWerte
                mnuDiabetesExp.Enabled = True

                tlbPrintDiab.Visible = True
                tlbDiagrHbA1c.Visible = True

                mnuTabelleLab.Enabled = False
                mnuTabBlutdr.Enabled = False

                ' Age and weight are copied into the text boxes only when they are positive, so
                ' zero values leave the boxes unchanged.
                If xAlter > 0 Then Me.txtAlter.Text = xAlter
                If DuGe > 0 Then Me.txtGewKg.Text = DuGe

                AlternateStyleDiab()

                Me.DateHbA1c.Focus()

                register = 4

            ' The lab and blood pressure submenus are disabled here as well; on this tab register
            ' becomes 5.
            Case 5
                ' Medikamentenplan

                tlbPrintMediPlan.Visible = True

                ' Untermenü Blutdr, Tab Labor, abschalten (Fehler in BA ausgebügelt)
                mnuTabelleLab.Enabled = False
                mnuTabBlutdr.Enabled = False

                lblBenutzer.Text = "Medikamenten - Plan für  " & nBenutzer

                ' Untermenü Blutdr, Tab Labor, ausgebügelt
                mnuTabBlutdr.Enabled = False
                mnuTabelleLab.Enabled = False

                register = 5


        End Select

    End Sub

#Region "Labor"
    ''' <summary>
    ''' Adds a lab value column for a new date. When the grid already has more than 8 columns, a
    ''' demo-limit warning and the info dialog are shown and nothing is added. Otherwise a string
    ''' column is placed at index 6, rows from 2 are blanked, and the picker's short date goes into
    ''' row 1. The grid is then made editable and editing starts at row 4 of the new column. iCell
    ''' records the step reached, and both error messages report it.
    ''' </summary>
    Private Sub btnEingUebernehmen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEingUebernehmen.Click
        ' Laborwerte hinzufügen
        If tabLabor.Cols.Count > 8 Then
            MessageBox.Show("In der DEMO - Version können maximal 3 Spalten Laborwerte angelegt werden!", "Einschränkung DEMO - Version", MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)

            Call frmInfo.ShowDialog()
            Exit Sub
        End If
        Dim iRow As Integer = 0
        Dim iCell As Integer = 0
        Dim iRetWert As Integer = 0

        SaveTab = True
        NoSpEntf = True

        Try
            With Me.tabLabor


                iRow = 0
                iCell = 1
                ' With exactly 6 columns the grid grows by one, so the new column 6 is appended.
                ' With more columns a column is inserted at 6, shifting the older value columns
                ' right. Either way the newest date sits at column 6.
                If .Cols.Count = 6 Then
                    .Cols.Count = .Cols.Count + 1
                Else
                    .Cols.Insert(6)
                End If

                iCell = 2
                If .Cols.Count > 6 Then

                    iRetWert = 6

                    .Cols(iRetWert).DataType = GetType(String)
                    .Cols(iRetWert).Style.TextAlign = TextAlignEnum.RightCenter

                    .Redraw = False

                    For iRow = 2 To .Rows.Count - 1
                        ' A single space acts as a placeholder for each data row of the new
                        ' column.
                        .SetData(iRow, iRetWert, " ")
                    Next

                    .Redraw = True


                    iCell = 3
                    .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter
                    Me.DateTimePicker1.Format = DateTimePickerFormat.Short
                    Me.lblDate.Text = DateTimePicker1.Value.ToShortDateString
                    .SetData(1, iRetWert, Me.lblDate.Text)
                End If
            End With
        Catch ex As Exception
            ' The reported number is the last step reached. For example, a failure while writing
            ' the date into row 1 reports 3.
            System.Windows.Forms.MessageBox.Show("Fehler in Modul Eingabe Laborwerte Fehler-Nr. ist: " & iCell & "    " & ex.Message)

        End Try


        iCell = 4
        Me.tabLabor.AutoSizeCols(1, Me.tabLabor.Cols.Count - 1, 2)

        iCell = 5
        SaveLabor = True

        iCell = 6
        NoSpEntf = False
        Me.tabLabor.Cols(iRetWert).AllowEditing = True
        Me.tabLabor.Cols(iRetWert).Editor = Me.edWert


        iCell = 7
        Try
            ' NoRoCoChg is held True while the column selections are cleared in code, and reset
            ' afterwards.
            NoRoCoChg = True
            Dim col As C1.Win.C1FlexGrid.Column
            For Each col In Me.tabLabor.Cols.Selected
                Me.tabLabor.Cols(col.Index).Selected = False
            Next
            NoRoCoChg = False


            iCell = 8
            With Me.tabLabor
                ' Laborerung editieren und Eingabe in die neue Spalte ermöglichen
                tabEdLab = True
                btnEdTabLabor.Text = "Tabelle sperren"


                iCell = 9
                .Redraw = False
                ' iRow is reused as a column index here: every column from 2 onward becomes
                ' editable, not just the new one.
                For iRow = 2 To .Cols.Count - 1
                    .Cols(iRow).AllowEditing = True
                Next iRow
                .Redraw = True

                iCell = 10
                ' erste Zelle in neuer Spalle zur Eingabe selektieren und Zelleneditor starten
                iRetWert = 6
                NoRoCoChg = True

                .SelectionMode = SelectionModeEnum.ListBox

                iCell = 11
                ' Row 4 of the new column is selected and its editor opened. The placeholder text
                ' in edTxt is then fully selected (length 1 for " "), so typing replaces it.
                .Select(4, iRetWert)
                .StartEditing(4, iRetWert)

                Dim sWin As String = .GetData(4, iRetWert)
                If Not IsNothing(sWin) Then
                    edTxt.SelectionStart = 0
                    edTxt.SelectionLength = sWin.Length
                End If
                iCell = 12
                NoRoCoChg = False
            End With
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in Modul Eingabe Laborwerte  Fehler-Nr. ist: " & iCell & "    " & ex.Message)
        End Try


        ' Column selection and column deletion stay disabled while the new values are entered;
        ' btnAlleSpLab stays enabled.
        Button41.Enabled = False
        Button41.BackColor = Color.Honeydew
        btnSpAuswahl.Enabled = False
        btnSpAuswahl.BackColor = Color.Honeydew
        btnDelSpLab.Enabled = False
        btnDelSpLab.BackColor = Color.Honeydew
        btnAlleSpLab.Enabled = True
    End Sub

#End Region


End Class
