' Event handlers for the medication, lab and kidney parts of the form. The shared flag nachts
' chooses which grid is used: tabMedikPlusN when it is set, tabMedik otherwise. In ListBox
' selection mode the user picks whole rows, which the filter and print actions then use; edit mode
' switches the grid to single-cell editing and clears those picks. Printing the medication plan
' hides and resizes columns according to the option form, prints, then puts the columns back. A
' timer makes a hint label blink, and edits in the kidney table are cleaned up and marked for
' saving through SaveNiere.
Imports C1.Win.C1FlexGrid
Imports System.Runtime.InteropServices

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below can bind their key and focus events.
    ''' </summary>
    Public WithEvents txtMedAnw As System.Windows.Forms.TextBox
    Public WithEvents txtMedAnm As System.Windows.Forms.TextBox
    Public WithEvents btnMedikamente As System.Windows.Forms.Button
    Public WithEvents txtZuz As System.Windows.Forms.TextBox
    Public WithEvents txtPreis As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Enter moves focus on to txtMedAnm; SuppressKeyPress keeps the Enter key from also being
    ''' processed by the text box itself.
    ''' </summary>
    Private Sub txtMedAnw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedAnw.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtMedAnm.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the old entry instead of adding to it.
    ''' </summary>
    Private Sub txtMedAnw_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedAnw.GotFocus
        txtMedAnw.SelectionStart = 0
        txtMedAnw.SelectionLength = txtMedAnw.TextLength
    End Sub

    ''' <summary>
    ''' Enter jumps to the first enabled field in the order txtPreis, txtZuz, then btnMedikamente;
    ''' the Enabled checks skip fields that are currently switched off.
    ''' </summary>
    Private Sub txtMedAnm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMedAnm.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtPreis.Enabled Then
                txtPreis.Focus()
            ElseIf txtZuz.Enabled Then
                txtZuz.Focus()
            Else
                btnMedikamente.Focus()
            End If
        End If
    End Sub
    Private Sub txtMedAnm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedAnm.GotFocus
        txtMedAnm.SelectionStart = 0
        txtMedAnm.SelectionLength = txtMedAnm.TextLength
    End Sub

    ''' <summary>
    ''' Leaves edit mode and puts the active grid into ListBox mode, so clicking a row selector
    ''' marks the whole row; btnTabMediAusw later reads those marked rows through Rows.Selected.
    ''' </summary>
    Private Sub btnMediAuswZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediAuswZ.Click
        MedikEd = False
        MessageBox.Show("Auswahl Zeile durch Mausklick auf die Selektoren. (Ganz links in der Tabelle)")
        If nachts Then
            tabMedikPlusN.SelectionMode = SelectionModeEnum.ListBox
        Else
            tabMedik.SelectionMode = SelectionModeEnum.ListBox
        End If
    End Sub

    ''' <summary>
    ''' Turns table editing on or off for the active grid; column 0 holds the row selectors and
    ''' never becomes editable.
    ''' </summary>
    Private Sub chkMedikEd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMedikEd.CheckedChanged
        Dim zz As Integer
        Dim ra As Integer   'Zähler Reihenanzahl
        Dim spa As Integer  'Zähler Spaltenanzahl
        zz = 0
        If nachts Then
            ' The night grid has editable data columns 1 to 9, the day grid only 1 to 8, so the
            ' loop bounds differ between the two branches.
            If chkMedikEd.Checked Then
                MedikEd = True
                zz = 1
                For spa = zz To 9
                    tabMedikPlusN.Cols(spa).AllowEditing = True
                Next
                ' Cell mode lets single cells be edited; while editing, the selection, delete,
                ' insert and print-selection buttons are disabled so they cannot act on the table.
                tabMedikPlusN.SelectionMode = SelectionModeEnum.Cell
                chkMedikEd.Text = "Editieren beenden"
                chkMedikEd.BackColor = Color.LightGreen
                btnTabMediAusw.Enabled = False
                btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
                btnDelMedikament.Enabled = False
                btnInsertRowMed.Enabled = False
                btnDelMedikament.BackColor = Color.LightGoldenrodYellow
                btnPrintAusw.Enabled = False
                btnPrintAusw.BackColor = Color.LightGoldenrodYellow
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden.", "Tabelle editieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Auswahl für den Druck sperren
                tabMedikPlusN.Redraw = False
                ' Starts at row 1 because row 0 is the header row.
                For ra = 1 To tabMedikPlusN.Rows.Count - 1
                    tabMedikPlusN.Rows(ra).Selected = False
                Next
                tabMedikPlusN.Redraw = True
            Else
                ' Leaving edit mode returns to row selection and locks the columns again; the
                ' buttons disabled when editing began are not re-enabled here.
                tabMedikPlusN.SelectionMode = SelectionModeEnum.ListBox
                MedikEd = False
                For spa = 1 To 9
                    tabMedikPlusN.Cols(spa).AllowEditing = False
                Next
                chkMedikEd.Text = "Tabelle editieren"
                chkMedikEd.BackColor = Color.LightGoldenrodYellow
            End If
        Else
            If chkMedikEd.Checked Then
                MedikEd = True
                ' Day grid: columns 1 to 8 become editable, one fewer than in the night grid.
                For spa = 1 To 8
                    tabMedik.Cols(spa).AllowEditing = True
                Next
                tabMedik.SelectionMode = SelectionModeEnum.Cell
                chkMedikEd.Text = "Editieren beenden"
                chkMedikEd.BackColor = Color.LightGreen
                btnTabMediAusw.Enabled = False
                btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
                btnDelMedikament.Enabled = False
                btnInsertRowMed.Enabled = False
                btnDelMedikament.BackColor = Color.LightGoldenrodYellow
                btnPrintAusw.Enabled = False
                btnPrintAusw.BackColor = Color.LightGoldenrodYellow
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden.", "Tabelle editieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Auswahl für den Druck sperren
                tabMedik.Redraw = False
                For ra = 1 To tabMedik.Rows.Count - 1
                    tabMedik.Rows(ra).Selected = False
                Next
                tabMedik.Redraw = True
            Else
                tabMedik.SelectionMode = SelectionModeEnum.ListBox
                MedikEd = False
                For spa = 1 To 8
                    tabMedik.Cols(spa).AllowEditing = False
                Next
                chkMedikEd.Text = "Tabelle editieren"
                chkMedikEd.BackColor = Color.LightGoldenrodYellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches the tab control to its second page (index 1).
    ''' </summary>
    Private Sub tlblabor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.SelectTab(1)
    End Sub

    ''' <summary>
    ''' Prints the medication plan of the active grid; columns are hidden or narrowed for printing
    ''' and then always made visible again, whatever the options said.
    ''' </summary>
    Private Sub tlbPrintMediPlan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbPrintMediPlan.Click
        Dim ra As Integer
        Dim st As String
        Dim pst As String
        Dim indoc As Printing.PrintDocument
        If nachts Then
            ' Row 0 is the header, so a count below 2 means the list has no medication rows yet.
            If tabMedikPlusN.Rows.Count < 2 Then
                MessageBox.Show("Es wurden noch keine Medikamente in die Liste eingetragen", "Medikamenet drucken", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            If tabMedik.Rows.Count < 2 Then
                MessageBox.Show("Es wurden noch keine Medikamente in die Liste eingetragen", "Medikamenet drucken", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        ra = 0
        ' pst becomes the left part of the page footer, and st below becomes the page header with
        ' the user label and birth date.
        pst = KontoName
        If nachts Then
            With tabMedikPlusN
                ' With the black-and-white option, the header, frozen and alternating row
                ' backgrounds are set to white for printing.
                If frmOptionen.optSwMedi.Checked Then
                    .Styles.Frozen.BackColor = Color.White
                    .Styles.Fixed.BackColor = Color.White
                    .Styles.Alternate.BackColor = Color.White
                End If
                st = lblBenutzer.Text & "   geb.: " & gebTag
                .BorderStyle = 0
                ' The selector column 0 is never printed; in the night grid, columns 9, 8 and 2
                ' are printed only if the matching checkbox on frmOptionen is ticked.
                .Cols(0).Visible = False
                .Cols(9).Visible = frmOptionen.chkAnwMedi.Checked
                .Cols(8).Visible = frmOptionen.chkAnmMedi.Checked
                .Cols(2).Visible = frmOptionen.chkWirkstMedi.Checked
                ' Auto-sizes columns 1 to 7 with 5 pixels of extra space; columns 8 and 9 are not
                ' auto-sized, but get word wrap and a width limit of 250 pixels instead.
                .AutoSizeCols(1, 7, 5)
                .Cols(9).StyleDisplay.WordWrap = True
                .Cols(8).StyleDisplay.WordWrap = True
                ' For example, a visible column 9 that is 400 pixels wide is cut to 250, and its
                ' text then wraps onto more lines.
                If .Cols(9).Visible And .Cols(9).Width > 250 Then
                    .Cols(9).Width = 250
                End If
                If .Cols(8).Visible And .Cols(8).Width > 250 Then
                    .Cols(8).Width = 250
                End If
                'Zeilenhöhe automatisch aufs Optimum
                For ra = 1 To .Rows.Count - 1
                    .AutoSizeRow(ra)
                Next
                indoc = .PrintParameters.PrintDocument
                ' If the printer dialog is cancelled, the same restore steps as after printing run
                ' before leaving, so the grid on screen is not left with hidden columns.
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    If frmOptionen.optSwMedi.Checked Then
                        .Styles.Fixed.BackColor = Color.WhiteSmoke
                        .Styles.Frozen.BackColor = Color.WhiteSmoke
                    End If
                    ' Border is the border style the grid shows on screen; the print used style 0.
                    .BorderStyle = Border
                    .Cols(0).Visible = True
                    .Cols(9).Visible = True
                    .Cols(8).Visible = True
                    .Cols(2).Visible = True
                    Exit Sub
                End If
                indoc.PrinterSettings = PrintDialog1.PrinterSettings
                ' PageSettings margins are in hundredths of an inch, so this is landscape with 1
                ' inch left, half an inch right, and 2 inches top and bottom.
                With indoc.DefaultPageSettings
                    .Landscape = True
                    .Margins.Left = 100
                    .Margins.Right = 50
                    .Margins.Top = 200
                    .Margins.Bottom = 200
                End With
                'Fußzeilenschriftart setzen
                .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
                .PrintParameters.PrintPreviewDialog.Width = Me.Width
                .PrintParameters.PrintPreviewDialog.Height = Me.Height
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
                ' In the footer, the tab puts the page text after pst; {0} and {1} are filled in
                ' by PrintGrid with the page number and the page count.
                .PrintGrid("Medikamentenplan", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, st, pst & vbTab & "Seite {0} von {1}")
                ' Restores the screen colours and columns after printing; the alternate-row colour
                ' set to white above is not reset here.
                If frmOptionen.optSwMedi.Checked Then
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = Border
                .Cols(0).Visible = True
                .Cols(9).Visible = True
                .Cols(8).Visible = True
                .Cols(2).Visible = True
            End With
        Else
            ' Day grid: the same steps as for the night grid, but the optional columns are 8, 7
            ' and 2, and auto-sizing covers columns 1 to 6.
            With tabMedik
                If frmOptionen.optSwMedi.Checked Then
                    .Styles.Frozen.BackColor = Color.White
                    .Styles.Fixed.BackColor = Color.White
                End If
                st = lblBenutzer.Text & "   geb.: " & gebTag
                .BorderStyle = 0
                .Cols(0).Visible = False
                .Cols(8).Visible = frmOptionen.chkAnwMedi.Checked
                .Cols(7).Visible = frmOptionen.chkAnmMedi.Checked
                .Cols(2).Visible = frmOptionen.chkWirkstMedi.Checked
                ' Auto-sizes columns 1 to 6 with 5 pixels of extra space; columns 7 and 8 get word
                ' wrap and the 250-pixel limit instead.
                .AutoSizeCols(1, 6, 5)
                .Cols(8).StyleDisplay.WordWrap = True
                .Cols(7).StyleDisplay.WordWrap = True
                If .Cols(8).Visible And .Cols(8).Width > 250 Then
                    .Cols(8).Width = 250
                End If
                If .Cols(7).Visible And .Cols(7).Width > 250 Then
                    .Cols(7).Width = 250
                End If
                'Zeilenhöhe automatisch aufs Optimum
                For ra = 1 To .Rows.Count - 1
                    .AutoSizeRow(ra)
                Next
                indoc = .PrintParameters.PrintDocument
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    If frmOptionen.optSwMedi.Checked Then
                        .Styles.Fixed.BackColor = Color.WhiteSmoke
                        .Styles.Frozen.BackColor = Color.WhiteSmoke
                    End If
                    .BorderStyle = Border
                    .Cols(0).Visible = True
                    .Cols(8).Visible = True
                    .Cols(7).Visible = True
                    .Cols(2).Visible = True
                    Exit Sub
                End If
                indoc.PrinterSettings = PrintDialog1.PrinterSettings
                With indoc.DefaultPageSettings
                    .Landscape = True
                    .Margins.Left = 100
                    .Margins.Right = 50
                    .Margins.Top = 200
                    .Margins.Bottom = 200
                End With
                'Fußzeilenschriftart setzen
                .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
                .PrintParameters.PrintPreviewDialog.Width = Me.Width
                .PrintParameters.PrintPreviewDialog.Height = Me.Height
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
                .PrintGrid("Medikamentenplan", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, st, pst & vbTab & "Seite {0} von {1}")
                If frmOptionen.optSwMedi.Checked Then
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = Border
                .Cols(0).Visible = True
                .Cols(8).Visible = True
                .Cols(7).Visible = True
                .Cols(2).Visible = True
            End With
        End If
    End Sub

    Private Sub btnEndOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProgrammBeenden()
    End Sub

    ''' <summary>
    ''' Each tick switches the hint label between shown and hidden; after six ticks the timer stops
    ''' and the background goes back to WhiteSmoke.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblHinweisLab.Visible = Not lblHinweisLab.Visible
        lblHinweisLab.BackColor = Color.Red
        tx += 1
        ' Six switches are an even number, so the label ends in the same visibility it had when
        ' the blinking started.
        If tx = 6 Then
            tx = 0
            Timer1.Enabled = False
            lblHinweisLab.BackColor = Color.WhiteSmoke
        End If
    End Sub
    ''' <summary>
    ''' A click on the date picker stops the blinking early; tx keeps its count, so a later start of
    ''' the timer goes on counting from that value.
    ''' </summary>
    Private Sub DateTimePicker1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DateTimePicker1.MouseDown
        Timer1.Enabled = False
    End Sub

    Private Sub mnuHilfeBlutdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeBlutdr.Click
        frmHilfeBlutdruck.ShowDialog()
    End Sub

    Private Sub mnuHilfeLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeLab.Click
        frmHilfeLabor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Filters the active grid so that only the rows marked in ListBox mode stay visible.
    ''' </summary>
    Private Sub btnTabMediAusw_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTabMediAusw.MouseClick
        Dim ra As Integer
        Dim rw1 As Row
        Dim rw2 As Row
        If nachts Then
            With tabMedikPlusN
                'Auswahloption setzen damit Farbe passt
                .SelectionMode = SelectionModeEnum.ListBox
                'Setzt alle reihen auf unsichtbar  und selektion aufheben
                .Redraw = False
                For ra = 1 To .Rows.Count - 1
                    .Rows(ra).Visible = False
                Next
                .Redraw = True
                'Zeige nur noch die Zeilen die aktiv selektiert sind
                For Each rw1 In .Rows.Selected
                    rw1.Visible = True
                Next
            End With
        Else
            With tabMedik
                'Auswahloption setzen damit Farbe passt
                .SelectionMode = SelectionModeEnum.ListBox
                'Setzt alle reihen auf unsichtbar  und selektion aufheben
                .Redraw = False
                For ra = 1 To .Rows.Count - 1
                    .Rows(ra).Visible = False
                Next
                .Redraw = True
                'Zeige nur noch die Zeilen die aktiv selektiert sind
                For Each rw2 In .Rows.Selected
                    rw2.Visible = True
                Next
            End With
        End If
        ' After filtering, the reset button becomes the way back, and filtering, deleting and
        ' inserting rows are blocked while rows are hidden.
        btnMedikReset.Enabled = True
        btnMedikReset.BackColor = Color.LightGreen
        btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
        btnTabMediAusw.Enabled = False
        btnDelMedikament.BackColor = Color.LightGoldenrodYellow
        btnDelMedikament.Enabled = False
        btnInsertRowMed.Enabled = False
    End Sub

    ''' <summary>
    ''' Undoes the filter: every data row is shown again and unmarked, and the selection-based
    ''' buttons stay off until rows are marked again.
    ''' </summary>
    Private Sub btnMedikReset_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMedikReset.MouseClick
        Dim rw As Integer
        If nachts Then
            For rw = 1 To tabMedikPlusN.Rows.Count - 1
                tabMedikPlusN.Rows(rw).Visible = True
                tabMedikPlusN.Rows(rw).Selected = False
            Next
        Else
            For rw = 1 To tabMedik.Rows.Count - 1
                tabMedik.Rows(rw).Visible = True
                tabMedik.Rows(rw).Selected = False
            Next
        End If
        btnMedikReset.Enabled = False
        btnMedikReset.BackColor = Color.LightGoldenrodYellow
        btnTabMediAusw.BackColor = Color.LightGoldenrodYellow
        btnTabMediAusw.Enabled = False
        btnPrintAusw.Enabled = False
        btnPrintAusw.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub btnNiereEnd_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ProgrammBeenden()
    End Sub

    ''' <summary>
    ''' Moving a column changes the table layout, so the kidney table is marked as needing to be
    ''' saved.
    ''' </summary>
    Private Sub tabNiere_AfterDragColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles tabNiere.AfterDragColumn
        SaveNiere = True
    End Sub

    ''' <summary>
    ''' Cleans up an edited kidney-table cell and marks the table for saving; edits in row 1 are
    ''' left unchanged and do not set SaveNiere.
    ''' </summary>
    Private Sub tabNiere_AfterEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabNiere.AfterEdit
        Dim stw As String
        If e.Row = 1 Then
            'Nach dem Editieren den Inhalt pürfen und Fehlerfreie Zahlenwerte zuweisen
            'KEIN Handling der Zeile 1 ist Übergangsweise eingefügt
        Else
            With tabNiere
                ' Only columns above 4 are cleaned up; edits in columns 1 to 4 are kept as typed
                ' but still set SaveNiere.
                If e.Col > 4 Then   'Werte in oberen reihen editiert?
                    stw = CStr(.GetData(e.Row, e.Col))
                    ' A decimal point is turned into a comma, so "7.5" is stored as "7,5"; a cell
                    ' with no value becomes an empty string through CStr.
                    stw = stw.Replace(".", ",")
                    .SetData(e.Row, e.Col, stw)
                    ' From column 6 on, a value that IsNumeric does not accept under the current
                    ' culture is replaced by a single space, so "abc" or an empty cell becomes "
                    ' "; column 5 keeps text.
                    If Not IsNumeric(stw) And e.Col > 5 Then .SetData(e.Row, e.Col, " ")
                End If
            End With
            SaveNiere = True
        End If
    End Sub
End Class
