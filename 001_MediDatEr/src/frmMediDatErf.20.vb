' Checks the Bolus, Basal and BE entry boxes, and charts, prints and filters the rows of the
' blood-sugar grid tabZucker. The three boxes follow one pattern. Keys are filtered as they are
' typed. Enter moves focus Bolus, Basal, BE, then txtAnmZuck. Leaving a box resets bad text to
' "0", and any accepted key or non-zero value enables btnZuckerEingabe. The chart and print
' handlers depend on which rows of tabZucker are visible: btnSelectedZ limits them to the user's
' selection, and the chart handler hides rows of value 0 for the time it runs, while form-wide
' flags such as onlyAusw, SaveTabZ and tabEd carry state between handlers.
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' btnDiagrAuswZ is bound by a Handles clause below, which needs WithEvents; btnPrintAuswZ is
    ''' switched on and off by the selection filter, and txtAnmZuck is the end of the Enter chain.
    ''' </summary>
    Public WithEvents btnDiagrAuswZ As System.Windows.Forms.Button
    Public WithEvents btnPrintAuswZ As System.Windows.Forms.Button
    Public WithEvents txtAnmZuck As System.Windows.Forms.TextBox
    Public WithEvents btnZuckerEingabe As System.Windows.Forms.Button

    ''' <summary>
    ''' An empty box fails IsNumeric too, so it also gets the message and "0". The handler can
    ''' enable btnZuckerEingabe but never disables it.
    ''' </summary>
    Private Sub txtBolus_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBolus.LostFocus
        'Strg-Hinweis velassen => kontroll ob ZK-Eingabe freigeben
        If Not IsNumeric(txtBolus.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtBolus.Text = "0"
        Else
            If txtBolus.Text = "" Or txtBolus.Text = Nothing Then txtBolus.Text = "0"
            If Not IsNumeric(txtBolus.Text) Then txtBolus.Text = "0"
            ' The test compares text, so only exactly "0" leaves the button as it is; "0,0" or
            ' "00" enables it.
            If txtBolus.Text <> "0" Then
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry lets the first typed digit replace the old value instead
    ''' of being appended to it.
    ''' </summary>
    Private Sub txtBolus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBolus.GotFocus
        'Alle anzeigen
        txtBolus.SelectionStart = 0       'Select all characters in the text box
        txtBolus.SelectionLength = txtBolus.TextLength
    End Sub

    ''' <summary>
    ''' SuppressKeyPress keeps Enter from reaching KeyPress and the box; focus then moves to
    ''' txtBasal, next in the Bolus, Basal, BE order.
    ''' </summary>
    Private Sub txtBolus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBolus.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBasal.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The period is turned into a comma before the check, so both keys give the comma decimal
    ''' separator. Digits (48-57), backspace (8), minus (45) and comma (44) pass, and each enables
    ''' btnZuckerEingabe, even a backspace that deletes. Any other key is marked handled and never
    ''' reaches the box.
    ''' </summary>
    Private Sub txtBolus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBolus.KeyPress
        ' Nur Zahlen eingbene
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ChrW(44)
        Select Case Asc(e.KeyChar)     ' erlaubt Tasten
            Case 48 To 57, 8, 45, 44
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            Case Else
                e.Handled = True  ' unterdrückt die Eingabe völlig
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as txtBolus_LostFocus: bad or empty text gets the message and "0", and any text
    ''' other than exactly "0" enables btnZuckerEingabe.
    ''' </summary>
    Private Sub txtBasal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBasal.LostFocus
        'Strg-Hinweis velassen => kontroll ob ZK-Eingabe freigeben
        If Not IsNumeric(txtBasal.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtBasal.Text = "0"
        Else
            If txtBasal.Text = "" Or txtBasal.Text = Nothing Then txtBasal.Text = "0"
            If Not IsNumeric(txtBasal.Text) Then txtBasal.Text = "0"
            If txtBasal.Text <> "0" Then
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            End If
        End If
    End Sub

    Private Sub txtBasal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBasal.GotFocus
        'Alle anzeigen
        txtBasal.SelectionStart = 0          'Select all characters in the text box
        txtBasal.SelectionLength = txtBasal.TextLength
    End Sub

    ''' <summary>
    ''' Enter moves on to txtBE, the next box in the chain.
    ''' </summary>
    Private Sub txtBasal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBasal.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBE.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as txtBolus_KeyPress, including the period-to-comma swap.
    ''' </summary>
    Private Sub txtBasal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBasal.KeyPress
        ' Nur Zahlen eingbene
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ChrW(44)
        Select Case Asc(e.KeyChar)     ' erlaubt Tasten
            Case 48 To 57, 8, 45, 44
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            Case Else
                e.Handled = True  ' unterdrückt die Eingabe völlig
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as the other two boxes; BE text other than exactly "0" enables btnZuckerEingabe.
    ''' </summary>
    Private Sub txtBE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBE.LostFocus
        'Strg-Hinweis velassen => kontroll ob ZK-Eingabe freigeben
        If Not IsNumeric(txtBE.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtBE.Text = "0"
        Else
            If txtBE.Text = "" Or txtBE.Text = Nothing Then txtBE.Text = "0"
            If Not IsNumeric(txtBE.Text) Then txtBE.Text = "0"
            If txtBE.Text <> "0" Then
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            End If
        End If

    End Sub

    Private Sub txtBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBE.GotFocus
        'Alle anzeigen
        txtBE.SelectionStart = 0            'Select all characters in the text box
        txtBE.SelectionLength = txtBE.TextLength
    End Sub

    ''' <summary>
    ''' From BE, Enter moves to txtAnmZuck, the end of the Enter chain.
    ''' </summary>
    Private Sub txtBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBE.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtAnmZuck.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the Bolus and Basal boxes.
    ''' </summary>
    Private Sub txtBE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBE.KeyPress
        ' Nur Zahlen eingbene
        If Asc(e.KeyChar) = 46 Then e.KeyChar = ChrW(44)
        Select Case Asc(e.KeyChar)     ' erlaubt Tasten
            Case 48 To 57, 8, 45, 44
                btnZuckerEingabe.Enabled = True
                btnZuckerEingabe.BackColor = Color.LightGreen
            Case Else
                e.Handled = True  ' unterdrückt die Eingabe völlig
        End Select
    End Sub

    ''' <summary>
    ''' The chart handler hides rows of value 0, computes the statistics, and copies the visible
    ''' rows into tabZuckDiagr, thinned when asked. It then opens frmDiagrZucker modally and
    ''' afterwards shows the rows of value 0 again.
    ''' </summary>
    Private Sub tlbDiagrZucker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbDiagrZucker.Click
        ' Diagramm Zucker
        If tabZucker.Rows.Count < 2 Then Exit Sub     ' Keine Daten vorhanden
        ' A count of 1 keeps only the first row of the chart grid and drops the points of an
        ' earlier run.
        tabZuckDiagr.Rows.Count = 1
        Dim i As Integer = 0
        Dim n As Integer = 0
        ' Diagrammdaten aktualisieren
        Dim delupd As Boolean = False
        Dim anzWerte As Integer = 0
        Anz = 0
        With tabZucker
            .Redraw = False
            For i = .Rows.Fixed To .Rows.Count - 1
                ' Column 3 holds the charted value. Rows of 0 are hidden, and delupd records that
                ' they must be shown again at the end.
                If .GetData(i, 3) = 0 Then
                    .Rows(i).Visible = False
                    delupd = True
                Else
                    anzWerte += 1
                End If
            Next
            .Redraw = True
            .Refresh()
            '
            For i = 1 To .Rows.Count - 1
                If .Rows(i).Visible = True Then
                    Anz += 1
                End If
            Next
            ' Min runs over the rows the chart shows, without the rows of value 0, truncated and
            ' lowered by 2, e.g. a lowest value of 85.6 gives 83. The average of all rows leaves
            ' out the rows of value 0 too: the sum is divided by the rows with a value.
            minU = Int(.Aggregate(AggregateEnum.Min, 1, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden)) - 2
            duU = Int(.Aggregate(AggregateEnum.Sum, 1, 3, .Rows.Count - 1, 3) / Math.Max(anzWerte, 1))
            ' duUAusw is the average of the visible rows only, truncated by Int (123.9 gives 123).
            ' It stays 0 unless the chart is of a selection.
            If onlyAusw = True Then
                duUAusw = Int(.Aggregate(AggregateEnum.Average, 1, 3, .Rows.Count - 1, 3, AggregateFlags.Visible))
            Else
                duUAusw = 0.0#
            End If

        End With
        'Messwerte sammeln und übertragen
        With tabZuckDiagr
            ' Beyond 40 points Dialog2 is shown, and Cancel returns before the chart opens. Ausw,
            ' read after the dialog closes, chooses thinning over copying every visible row.
            If Anz > 40 Then
                Dim Abfrageh As New Dialog2()
                Abfrageh.ShowDialog()
                If Abfrageh.DialogResult = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                If Ausw = True Then
                    ' Over 40 points the shown rows are thinned to 40, spread evenly over all of
                    ' them: the k-th shown row is taken when (k - 1) * 39 Mod (Anz - 1) < 39, true
                    ' for the first, the last and 38 between. Example: Anz = 45 leaves out 5 rows.
                    Dim k As Integer = 0
                    For i = 1 To tabZucker.Rows.Count - 1
                        If tabZucker.Rows(i).Visible = True Then k += 1
                        If tabZucker.Rows(i).Visible = True And ((k - 1) * 39) Mod (Anz - 1) < 39 Then
                            .Rows.Count += 1
                            n = .Rows.Count - 1
                            .SetData(n, 1, tabZucker.GetData(i, 1))
                            .SetData(n, 2, tabZucker.GetData(i, 2))
                            .SetData(n, 3, tabZucker.GetData(i, 3))
                            ' The first row plus 40 data rows makes Rows.Count 41, so the loop
                            ' stops once 40 points are copied.
                            If tabZuckDiagr.Rows.Count > 40 Then Exit For
                        End If
                    Next
                Else
                    ' Without thinning every visible row is copied, so the chart can hold more
                    ' than 40 points.
                    For i = 1 To tabZucker.Rows.Count - 1
                        If tabZucker.Rows(i).Visible = True Then
                            .Rows.Count += 1
                            n = .Rows.Count - 1
                            .SetData(n, 1, tabZucker.GetData(i, 1))
                            .SetData(n, 2, tabZucker.GetData(i, 2))
                            .SetData(n, 3, tabZucker.GetData(i, 3))
                        End If
                    Next
                End If
            Else
                For i = 1 To tabZucker.Rows.Count - 1
                    If tabZucker.Rows(i).Visible = True Then
                        .Rows.Count += 1
                        n = .Rows.Count - 1
                        .SetData(n, 1, tabZucker.GetData(i, 1))
                        .SetData(n, 2, tabZucker.GetData(i, 2))
                        .SetData(n, 3, tabZucker.GetData(i, 3))
                    End If
                Next
            End If
        End With
        ' AnzMessw is the number of data rows in tabZuckDiagr, not counting its first row; it,
        ' minU, duU and duUAusw are all set before the chart dialog opens.
        AnzMessw = tabZuckDiagr.Rows.Count - 1
        ' Diagramm anzeigen
        Dim dia As New frmDiagrZucker()
        dia.ShowDialog()
        dia.Close()
        'Anzeige Messwerte wiederherstellen 
        If delupd = True Then
            With tabZucker
                .Redraw = False
                For i = .Rows.Fixed To .Rows.Count - 1
                    If .GetData(i, 3) = 0 Then
                        .Rows(i).Visible = True
                    End If
                Next
                .Redraw = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' The print handler whitens the grid styles and hides column 0. It builds the header line in
    ''' DPar, asks for a printer and prints through the grid's preview. It then restores the screen
    ''' look, and the same restore runs when the printer dialog is cancelled.
    ''' </summary>
    Private Sub tlbPrintZucker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPrintZucker.Click
        'Druck Zucker Tab
        Dim drc As PrintDocument
        '
        Dim DPar As String = ""
        Dim iMzucker As Integer
        Dim minr, loopr As Integer
        'Titel und Anmerkungn setzen
        With tabZucker
            .ShowButtons = 0
            .Styles.Alternate.BackColor = Color.White
        End With
        ' Val reads up to the first character it cannot parse, so with a comma separator "123,7"
        ' gives 123.
        iMzucker = Val(txtDurchschnZuck.Text)
        DPar = KontoName & ":   Durchschnittswert Blutzucker-Werte: " & iMzucker
        '  Füll Parameter Drag-Feld mit Werten
        If onlyAusw = True Then
            duUAusw = Int(tabZucker.Aggregate(AggregateEnum.Average, 1, 3, tabZucker.Rows.Count - 1, 3, AggregateFlags.Visible))
        Else
            duUAusw = 0.0#
        End If
        ' A second average is added to the header only when duUAusw is non-zero, which needs
        ' onlyAusw; an average that truncates to 0 is treated as none.
        If duUAusw = 0.0# Then
            DPar = KontoName & ":   Durchschnittswert Blutzucker-Werte: " & iMzucker
        Else
            DPar = KontoName & ":   Durchschnittswert Blutzucker-Werte: " & iMzucker & "    Durchschnittswert nur Auswahl : " & duUAusw
        End If

        ' erweiterter Kpf
        Dim dateToday As DateTime = System.DateTime.Now
        Dim sDate As String = dateToday.ToLongDateString()
        With tabZucker
            .ExtendLastCol = False
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            .ShowButtons = 0
            If SwBlutdr = True Then
                ' einmal setzen, da immer nur ausgedruckt wird
                .Styles.Frozen.BackColor = Color.White
                .Styles.Fixed.BackColor = Color.White
                .Styles.Alternate.BackColor = Color.White
            End If
            ' Column 0 is hidden for paper and made visible again on both exit paths. AutoSizeCols
            ' fits columns 1 to 6 with 22 as extra space.
            .Cols(0).Visible = False
            .AutoSizeCols(1, 6, 22)
            ' Begrenzung Spaltenbreite wegen Benutzerdefiniiertem Textfeld macht manchmal Ärger
            'Einstellunge Textbfhelungsspalte7 wegen Spalte8 anpassen
            If chkAnmZuck.Checked = True Then
                minr = 0
                loopr = 0
                loopr = 2
                For loopr = 2 To 6
                    minr = minr + .Cols(loopr).Width
                Next
                .Cols(7).Width = 700 - minr
                If .Cols(7).Width > 350 Then .Cols(7).Width = 350
            End If
        End With
        drc = tabZucker.PrintParameters.PrintDocument
        ' Printer anwählen
        If PrintDialog1.ShowDialog = DialogResult.Cancel Then
            With tabZucker
                ' The screen colours come back only when SwBlutdr is set, matching the branch that
                ' whitened them above.
                If SwBlutdr = True Then
                    .Styles.Alternate.BackColor = System.Drawing.Color.FromArgb(fr, fg, fb)
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = Border
                .Cols(0).Visible = True
            End With
            Exit Sub
        End If
        drc.PrinterSettings = PrintDialog1.PrinterSettings
        ' print parameters
        With drc.DefaultPageSettings
            .Landscape = False
            .Margins.Left = 150
            .Margins.Top = 200
            .Margins.Bottom = 200
        End With
        ' Druck Optionen setzen
        With tabZucker
            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1.0#
            ' DPar becomes the header. In the footer the tab separates the date from the page
            ' text, whose {0} and {1} take the page number and page count.
            .PrintGrid("Zuckerwerte", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, DPar, sDate & vbTab & "Seite {0} von {1}")
            ' This restore mirrors the cancel branch so the grid looks the same on screen whether
            ' or not a print ran.
            If SwBlutdr = True Then
                .Styles.Alternate.BackColor = System.Drawing.Color.FromArgb(fr, fg, fb)
                ' einmal setzen, da immer nur ausgedruckt wird
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Frozen.BackColor = Color.WhiteSmoke
            End If
            .BorderStyle = Border
            .Cols(0).Visible = True
            If chkAnmZuck.Checked = False Then .ExtendLastCol = False
            .ShowButtons = 0
        End With
    End Sub

    ''' <summary>
    ''' All data rows are hidden first, then only the rows selected in tabZucker are shown again.
    ''' btnZuckAlle becomes the way back, and the buttons that act on a selection are disabled while
    ''' the filter holds.
    ''' </summary>
    Private Sub btnSelectedZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectedZ.Click
        ' Zuck selektierte anzeigen
        tabZuckDiagr.SelectionMode = SelectionModeEnum.ListBox
        Dim i As Integer
        With tabZucker
            .Redraw = False
            i = 0
            For i = .Rows.Fixed To .Rows.Count - 1
                .Rows(i).Visible = False
            Next
            .Redraw = True
            For Each r As Row In .Rows.Selected
                r.Visible = True
            Next
        End With
        btnZuckAlle.Enabled = True
        btnZuckAlle.BackColor = Color.LightGreen
        btnSelectedZ.BackColor = Color.LightGoldenrodYellow
        btnSelectedZ.Enabled = False
        btnPrintAuswZ.Enabled = False
        btnPrintAuswZ.BackColor = Color.LightGoldenrodYellow
        btnDiagrAuswZ.Enabled = False
        btnDiagrAuswZ.BackColor = Color.LightGoldenrodYellow
        btnAnzAusw.Visible = False
        AlternateStyleZuck()
    End Sub

    ''' <summary>
    ''' The order matters. onlyAusw must be True before the chart runs so that it computes duUAusw,
    ''' and the filter runs first so that the chart sees only the selected rows. onlyAusw is not
    ''' reset here.
    ''' </summary>
    Private Sub btnDiagrAuswZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiagrAuswZ.Click
        ' Zuck Diagramm selektierte anzeigen
        onlyAusw = True
        btnSelectedZ_Click(Nothing, Nothing)
        tlbDiagrZucker_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A new column width changes text wrapping, so the height of every row from row 1 on is
    ''' refitted.
    ''' </summary>
    Private Sub tabZucker_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabZucker.AfterResizeColumn
        Dim i As Integer = 0
        For i = 1 To tabZucker.Rows.Count - 1
            tabZucker.AutoSizeRow(i)
        Next i
    End Sub

    ''' <summary>
    ''' Opening a combo list already counts as a change, so SaveTabZ is set before any value is
    ''' picked.
    ''' </summary>
    Private Sub tabZucker_ComboDropDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabZucker.ComboDropDown
        SaveTabZ = True
    End Sub

    ''' <summary>
    ''' Columns 3 to 6 take digits, backspace, comma and period as typed. Unlike the boxes above,
    ''' the period is not turned into a comma and minus is refused. Other columns are not filtered.
    ''' </summary>
    Private Sub tabZucker_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles tabZucker.KeyPressEdit
        ' Prüfung Eingabe nur numerisch
        If e.Col > 2 And e.Col < 7 Then
            Select Case Asc(e.KeyChar)     ' erlaubt Tasten
                Case 48 To 57, 8, 44, 46 ' Zahlen, (.), Backspace, Komma
                    SaveTabZ = True
                Case Else
                    e.Handled = True  ' unterdrückt die Eingabe völlig
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Editing column 1 or 2 re-sorts the grid ascending over both columns, so the edited row moves
    ''' to its place. Column 7 gets its row height refitted for wrapped text. Every edit sets
    ''' SaveTabZ and tabEd.
    ''' </summary>
    Private Sub tabZucker_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles tabZucker.AfterEdit
        If e.Col = 1 Or e.Col = 2 Then
            Dim sf As SortFlags = SortFlags.Ascending
            tabZucker.Sort(sf, 1, 2)
        End If
        If e.Col = 7 Then tabZucker.AutoSizeRow(e.Row)
        SaveTabZ = True
        tabEd = True
    End Sub
End Class
