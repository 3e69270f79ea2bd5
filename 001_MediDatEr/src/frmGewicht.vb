' Keeps one user's dated weight readings with an optional note in a four-column C1FlexGrid and
' stores them as a tab-separated Unicode text file. Load builds the grid, reads the file, sorts by
' date and fills the note and year filter lists. After that, every add, cell edit and delete
' re-saves the whole grid, so the file always mirrors the grid. The month, year and note filters
' only hide rows, and btnReset shows them all again. The chart buttons set shared values (OnlyGew,
' AnzMessw, Anz, minG, maxG) before opening frmDiagrAlle modally.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid

Public Class frmGewicht

    ''' <summary>
    ''' Per-user folder under PfadUser, with a trailing backslash; it is created in Load if missing.
    ''' </summary>
    Private PfadGewicht As String = ""
    ''' <summary>
    ''' Full path of the data file, built in Load from the folder and nBenutzer; SaveGewicht and
    ''' TabGewLaden both depend on it being set first.
    ''' </summary>
    Private fullPfadGew As String = ""

    ''' <summary>
    ''' Editor for the note column (3), allowing up to 255 characters.
    ''' </summary>
    Private edTxt As New TextBox
    ''' <summary>
    ''' Right-aligned editor for the weight column (2), allowing up to 10 characters.
    ''' </summary>
    Private edZahl As New TextBox
    Private tGef As Boolean = False

    Private Sub frmGewicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' OnlyGew is set True by the chart buttons; it is cleared here so it does not stay set
        ' after this form closes.
        OnlyGew = False

    End Sub

    Private Sub frmGewicht_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Gives this form the same size and position as frmMediDatErf.
        Me.Width = frmMediDatErf.Width
        Me.Height = frmMediDatErf.Height
        Me.Left = frmMediDatErf.Left
        Me.Top = frmMediDatErf.Top

        PfadGewicht = PfadUser & "Gewicht\"
        If PfadGewicht.EndsWith("\") = False Then PfadGewicht = PfadGewicht & "\"
        If System.IO.Directory.Exists(PfadGewicht) = False Then _
              System.IO.Directory.CreateDirectory(PfadGewicht)

        ' File name is the user name followed by "-Gewicht.dat", so each user gets a separate file
        ' in the same folder.
        fullPfadGew = PfadGewicht & nBenutzer & "-Gewicht.dat"

        'Tabelle einrichten
        Call TabGewEinrichten()
        ' Order matters: the grid must be set up before loading, and the filter lists are built
        ' from the loaded rows.
        Call TabGewLaden()
        Call LadeFiterTermine()
        Call LadeFiterJahr()
    End Sub

    Private Sub TabGewEinrichten()
        Dim calStyleTitel As C1.Win.C1FlexGrid.CellStyle
        ' The added style is used only to build the font that the grid itself takes on below.
        calStyleTitel = tabGewicht.Styles.Add("myStyle")

        Try
            If tFBold = True Then
                calStyleTitel.Font = New Font(tFont, tFSize, FontStyle.Bold)
            Else
                calStyleTitel.Font = New Font(tFont, tFSize, FontStyle.Regular)
            End If
        Catch ex As Exception
            ' If the font cannot be created, the user is told only when the font is not installed;
            ' setup then goes on with whatever font the style holds.
            If SystemFontExists(tFont) = False Then
                MessageBox.Show("Die ausgewählte Schrift " & tFont & " existiert nicht" & vbNewLine & _
                                "Wählen Sie über Menü Optionenen eine andere Schrift aus")
            End If
        End Try

        With tabGewicht
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveAcross
            .FocusRect = FocusRectEnum.Light
            .Font = calStyleTitel.Font
            .ForeColor = Color.Black
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
            .BorderStyle = Border
            .Styles.Normal.Border.Style = Linien
            .ExtendLastCol = True
            ' Column 0 is the row header, 1 holds the date, 2 the weight and 3 the note; row 0 is
            ' the single fixed header row.
            .Cols.Count = 4
            .Rows.Fixed = 1
            .Rows.Count = 1
            ' All data columns are read-only until btnEdit unlocks them.
            .Cols(1).AllowEditing = False
            .Cols(2).AllowEditing = False
            .Cols(3).AllowEditing = False
            'Spaltenbreite anpassen
            .AutoSizeCols(1, 3, 10)

            edTxt.MaxLength = 255
            edTxt.BorderStyle = BorderStyle.None
            edTxt.TextAlign = HorizontalAlignment.Left
            edZahl.MaxLength = 10
            edZahl.BorderStyle = BorderStyle.None
            edZahl.TextAlign = HorizontalAlignment.Right
            .Cols(2).Editor = edZahl
            .Cols(3).Editor = edTxt
        End With
    End Sub

    Private Sub txtGewicht_LostFocus(sender As Object, e As EventArgs) Handles txtGewicht.LostFocus
        ' IsNumeric("") is False, so an empty box also gets the message and is reset to "0".
        If IsNumeric(txtGewicht.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGewicht.Text = "0"
        Else
            If txtGewicht.Text = "" Or txtGewicht.Text = Nothing Then txtGewicht.Text = "0"
            If IsNumeric(txtGewicht.Text) = False Then txtGewicht.Text = "0"
            ' The add button is enabled only for a non-zero value.
            If txtGewicht.Text <> "0" Then
                btnNewdaten.Enabled = True
                btnNewdaten.BackColor = Color.LightGreen
            End If
        End If
    End Sub

    Private Sub txtGewicht_GotFocus(sender As Object, e As EventArgs) Handles txtGewicht.GotFocus
        txtGewicht.SelectionStart = 0
        txtGewicht.SelectionLength = txtGewicht.TextLength
    End Sub

    Private Sub txtGewicht_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGewicht.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtAnmerkung.Focus()
        End If
    End Sub

    Private Sub txtGewicht_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGewicht.KeyPress
        ' Only digits (codes 48 to 57), backspace (8) and comma (44) get through; any other key is
        ' swallowed, and every accepted key enables the add button.
        Dim intAscii As Integer = Asc(e.KeyChar)

        If (intAscii >= 48 AndAlso intAscii <= 57) OrElse
            intAscii = 8 OrElse intAscii = 44 Then
            btnNewdaten.Enabled = True
            btnNewdaten.BackColor = Color.LightGreen
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub DatumMessung_CloseUp(sender As Object, e As EventArgs) Handles DatumMessung.CloseUp
        txtGewicht.Focus()
    End Sub

    Private Sub DatumMessung_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DatumMessung.KeyPress
        Dim intAscii As Integer = Asc(e.KeyChar)
        ' Keys.Enter has the value 13, which equals the carriage-return character code, so
        ' pressing Enter in the date picker moves focus to the weight box.
        If intAscii = Keys.Enter Then
            txtGewicht.Focus()
        End If
    End Sub

    Private Sub tabGewicht_MouseClick(sender As Object, e As MouseEventArgs) Handles tabGewicht.MouseClick
        ' The delete button is enabled only while at least one row is selected.
        If tabGewicht.Rows.Selected.Count > 0 Then
            btnDelTermin.Enabled = True
            btnDelTermin.BackColor = Color.LightGreen
        Else
            btnDelTermin.Enabled = False
            btnDelTermin.BackColor = Color.LightSteelBlue
        End If
    End Sub

    Private Sub txtAnmerkung_GotFocus(sender As Object, e As EventArgs) Handles txtAnmerkung.GotFocus
        txtAnmerkung.SelectionStart = 0
        txtAnmerkung.SelectionLength = txtAnmerkung.TextLength
    End Sub

    Private Sub txtAnmerkung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAnmerkung.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnNewdaten.Focus()
        End If
    End Sub

    Private Sub txtAnmerkung_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAnmerkung.KeyPress
        Dim intAscii As Integer = Asc(e.KeyChar)

        ' A typed double quote (code 34) is swapped for ChrW(0); any other key is kept, and each
        ' key press enables the add button.
        If intAscii = 34 Then
            e.KeyChar = ChrW(0)
        End If
        btnNewdaten.Enabled = True
        btnNewdaten.BackColor = Color.LightGreen

    End Sub

    Private Sub txtAnmerkung_MouseClick(sender As Object, e As MouseEventArgs) Handles txtAnmerkung.MouseClick
        txtAnmerkung.SelectionStart = 0
        txtAnmerkung.SelectionLength = txtAnmerkung.TextLength
    End Sub

    Private Sub btnNewdaten_Click(sender As Object, e As EventArgs) Handles btnNewdaten.Click
        Dim i As Integer = 0
        Dim datum As Date

        Try
            ' With weight "0" or empty, answering Yes returns to the weight box without adding;
            ' answering No goes on and writes the row anyway.
            If txtGewicht.Text = "0" Or txtGewicht.Text = "" Then
                If MessageBox.Show("Sie müssen im Eingabefeld [Gewicht] einen Wert eingeben !  ",
                                "Gewicht erfassen",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Information) = vbYes Then
                    txtGewicht.Focus()
                    Exit Sub
                End If
            End If

            With tabGewicht
                ' The first entry adds a data row below the header. After that, a new row is added
                ' only when the last row's weight is not 0, so a last row whose weight is 0 is
                ' overwritten.
                If .Rows.Count = 1 Then .Rows.Count = .Rows.Count + 1
                If .GetData(.Rows.Count - 1, 2) <> 0 Then .Rows.Count = .Rows.Count + 1
                If .Rows.Count > 1 Then
                    i = .Rows.Count - 1
                    ' Converting through the short date string drops the picker's time of day, so
                    ' only the date is stored.
                    datum = DatumMessung.Value.ToShortDateString
                    .SetData(i, 1, datum)
                    .SetData(i, 2, txtGewicht.Text)
                    .SetData(i, 3, txtAnmerkung.Text)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Eingabe Gewicht " & ex.Message)
        End Try

        Dim crit As SortFlags = SortFlags.Ascending
        ' Runs after the Try block, so the grid is sorted by date and saved even if writing the
        ' row failed; the last row is then selected.
        tabGewicht.Sort(crit, 1)
        If tabGewicht.Rows.Count > 1 Then
            tabGewicht.Row = tabGewicht.Rows.Count - 1
            tabGewicht.RowSel = tabGewicht.Rows.Count - 1
        End If
        Call SaveGewicht()
        tabGewicht.AutoSizeCols(1, 5, 25)
        ' Rebuilds both filter lists so a new note or year shows up at once.
        Call LadeFiterTermine()
        Call LadeFiterJahr()

        btnNewdaten.Enabled = False
        btnNewdaten.BackColor = Color.LightGoldenrodYellow
        DatumMessung.Focus()
    End Sub

    Private Sub SaveGewicht()
        Try
            ' Writes the whole grid, header row included, as tab-separated text in Unicode;
            ' TabGewLaden reads it back with the same format and encoding.
            tabGewicht.SaveGrid(fullPfadGew, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler bem laden Tabelle Termine " & ex.Message)
        End Try
    End Sub

    Private Sub TabGewLaden()
        With tabGewicht
            Try
                ' With no file yet, the grid stays empty apart from its header and is still sorted
                ' and sized.
                If My.Computer.FileSystem.FileExists(fullPfadGew) = True Then
                    .LoadGrid(fullPfadGew, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Modul Termine " & ex.Message)
            End Try
            Dim crit As SortFlags = SortFlags.Ascending
            .Sort(crit, 1)
        End With
        tabGewicht.AutoSizeCols(1, 3, 22)
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Needs at least one data row. Unlocks all three data columns and switches to single-cell
        ' selection; btnAuswZeile reverses this.
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        btnAuswZeile.Enabled = True
        btnAuswZeile.BackColor = Color.LightGreen
        btnEdit.Enabled = False
        btnEdit.BackColor = Color.LightSteelBlue
        With tabGewicht
            .Cols(1).AllowEditing = True
            .Cols(2).AllowEditing = True
            .Cols(3).AllowEditing = True

            MessageBox.Show("Die Werte Datum, Text-Termin, Uhrzeit und Anmerkung können editiert werden.",
                            "Tabelle editieren",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End With
        tabGewicht.SelectionMode = SelectionModeEnum.Cell
    End Sub

    Private Sub btnAuswZeile_Click(sender As Object, e As EventArgs) Handles btnAuswZeile.Click
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        MessageBox.Show("Auswahl Zeile durch Mausklick auf  die linke Spalte in der Tabelle")
        ' Back to whole-row selection, which deleting and the selected-rows chart rely on; the
        ' edit button is offered again.
        tabGewicht.SelectionMode = SelectionModeEnum.ListBox
        btnAuswZeile.Enabled = False
        btnAuswZeile.BackColor = Color.LightSteelBlue
        btnEdit.Enabled = True
        btnEdit.BackColor = Color.LightGreen
        tabGewicht.ShowButtons = ShowButtonsEnum.WithFocus
    End Sub

    ''' <summary>
    ''' Handles CheckedChanged, so it runs on each change of the button's checked state, not only on
    ''' a click.
    ''' </summary>
    Private Sub btnDelTermin_CheckedChanged(sender As Object, e As EventArgs) Handles btnDelTermin.CheckedChanged
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        ' Skips when the cursor is on the header row, when nothing is selected, or when the user
        ' answers No.
        If tabGewicht.Row = 0 Then Exit Sub
        If tabGewicht.Rows.Selected.Count = 0 Then Exit Sub
        If MessageBox.Show("Soll die ausgewählte Zeile wirklich gelöscht werden?", "Zeile löschen",
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

        For Each i As Row In tabGewicht.Rows.Selected
            tabGewicht.Rows.Remove(i)
        Next

        btnDelTermin.Enabled = False
        btnDelTermin.BackColor = Color.LightSteelBlue
        ' The file is rewritten at once, so a deletion cannot be undone by reloading.
        Call SaveGewicht()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        Dim i As Integer
        With tabGewicht
            ' Hiding the grid during the loop avoids a repaint for each row while all rows are
            ' made visible again.
            .Visible = False
            For i = 1 To .Rows.Count - 1
                .Rows(i).Visible = True
            Next
            .Visible = True
            ' The combo boxes get their prompt texts back, and the reset button is disabled until
            ' a filter is used again.
            cboMonat.Text = "Filter Monat"
            cboFilterJahr.Text = "Filter Jahr"
            cboFilterAnm.Text = "Filter Anmerkung"
            btnReset.BackColor = Color.WhiteSmoke
            btnReset.Enabled = False
        End With
    End Sub

    Private Sub LadeFiterTermine()
        Dim i As Integer = 0
        With cboFilterAnm
            Try
                .Items.Clear()
                ' Only non-empty notes are listed; an unset cell is treated as an empty string
                ' here.
                For i = 1 To tabGewicht.Rows.Count - 1
                    If tabGewicht.GetData(i, 3) <> "" Then
                        .Items.Add(tabGewicht.GetData(i, 3))
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Anmerkung")
            End Try
        End With
        With cboFilterAnm.Items
            ' Removes duplicates by copying the items out, clearing the list and re-adding each
            ' value only on its first appearance, so "a", "b", "a" becomes "a", "b". With no items
            ' the array is empty and nothing is added.
            Dim eintraege(.Count - 1) As String
            .CopyTo(eintraege, 0)
            .Clear()
            For i = 0 To eintraege.Length - 1
                If Not .Contains(eintraege(i)) Then .Add(eintraege(i))
            Next
        End With
    End Sub

    Private Sub cboFilterAnm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFilterAnm.SelectedIndexChanged
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        Dim i As Integer
        Dim f As String = ""
        With tabGewicht
            .Redraw = False
            For i = 1 To .Rows.Count - 1
                ' Unset notes are written back as "" so the string comparison below works.
                ' Matching ignores case, so choosing "Sport" also shows rows with "sport", though
                ' both spellings appear in the list.
                If .GetData(i, 3) = Nothing Then .SetData(i, 3, "")
                f = .GetData(i, 3)
                If f.ToUpper = cboFilterAnm.Text.ToUpper Then
                    .Rows(i).Visible = True
                Else
                    .Rows(i).Visible = False
                End If
            Next
            .Redraw = True
        End With
        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen
    End Sub

    Private Sub LadeFiterJahr()
        Dim i As Integer = 0
        Dim datum As New Date
        datum = Date.Now
        ' Each row adds one year. A row whose date cell is not a date takes the year of the last
        ' valid date before it, or the current year if there is none yet.
        datum = datum.ToShortDateString

        With cboFilterJahr
            Try
                .Items.Clear()
                For i = 1 To tabGewicht.Rows.Count - 1
                    If IsDate(tabGewicht.GetData(i, 1)) Then datum = tabGewicht.GetData(i, 1)
                    .Items.Add(datum.Year.ToString)
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Datum")
            End Try
        End With
        With cboFilterJahr.Items
            ' Same duplicate removal as for the note list, so each year appears once, in order of
            ' first appearance.
            Dim eintraege(.Count - 1) As String
            .CopyTo(eintraege, 0)
            .Clear()
            For i = 0 To eintraege.Length - 1
                If Not .Contains(eintraege(i)) Then .Add(eintraege(i))
            Next
        End With
    End Sub

    Private Sub cboFilterJahr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFilterJahr.SelectedIndexChanged
        Dim i As Integer
        Dim f As String = ""
        Dim actDate As New Date
        actDate = Date.Now
        actDate = actDate.ToShortDateString
        Dim jahr As String = cboFilterJahr.SelectedItem

        ' Filters only with at least two data rows; with one row nothing is hidden, but the reset
        ' button is still enabled.
        If tabGewicht.Rows.Count > 2 Then
            tabGewicht.Redraw = False
            For i = 1 To tabGewicht.Rows.Count - 1
                ' A row with no valid date is judged by the previous row's date, or today's date
                ' for leading rows.
                If IsDate(tabGewicht.GetData(i, 1)) Then actDate = (tabGewicht.GetData(i, 1))
                If actDate.Year = Val(jahr) Then
                    tabGewicht.Rows(i).Visible = True
                Else
                    tabGewicht.Rows(i).Visible = False
                End If
            Next
            tabGewicht.Redraw = True
        End If
        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen
    End Sub

    Private Sub cboMonat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMonat.SelectedIndexChanged
        If tabGewicht.Rows.Count < 2 Then Exit Sub
        Dim i As Integer
        Dim f As String = ""
        Dim filterM As String
        Dim actDate As Date
        Dim actJahr As Integer
        With tabGewicht
            ' Index 0 shows all rows and does not enable reset.
            If cboMonat.SelectedIndex = 0 Then  'wurde Jahr selektiert
                .Redraw = False
                If .Rows.Count > 1 Then
                    For i = 1 To .Rows.Count - 1
                        .Rows(i).Visible = True
                    Next
                End If
                .Redraw = True
            Else
                ' The selected index is used directly as the month number, so index 3 shows March
                ' rows. Only rows from the current calendar year match, whatever year filter is
                ' chosen.
                filterM = cboMonat.SelectedIndex
                actDate = New Date
                actDate = Date.Now
                actDate = actDate.ToShortDateString
                actJahr = Date.Today.Year
                If .Rows.Count > 1 Then
                    .Redraw = False
                    For i = 1 To .Rows.Count - 1
                        If IsDate(.GetData(i, 1)) Then actDate = .GetData(i, 1)
                        If actDate.Month = CDbl(filterM) And actDate.Year = actJahr Then
                            .Rows(i).Visible = True
                        Else
                            .Rows(i).Visible = False
                        End If
                    Next
                    .Redraw = True
                End If
                btnReset.Enabled = True
                btnReset.BackColor = Color.LightGreen
            End If
        End With
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If tabGewicht.Rows.Count < 2 Then Exit Sub

        With tabGewicht
            ' Hides the note column when chkDruckAnm is unchecked and switches to white
            ' backgrounds without borders for printing. Both the cancel path and the end of the
            ' method set the colours back and show column 3 again.
            .Cols(3).Visible = chkDruckAnm.Checked
            Dim titel As String = "Gewicht: " & nBenutzer
            .ShowButtons = ShowButtonsEnum.WithFocus
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            .Styles.Alternate.BackColor = Color.White
            .Styles.Fixed.BackColor = Color.White
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            .Styles.Fixed.Border.Style = BorderStyleEnum.None

            Dim doc As PrintDocument = .PrintParameters.PrintDocument
            If PrintDialog1.ShowDialog = DialogResult.Cancel Then
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                .Cols(3).Visible = True
                .ShowButtons = ShowButtonsEnum.Always
                Exit Sub
            End If
            doc.PrinterSettings = PrintDialog1.PrinterSettings
            With doc.DefaultPageSettings
                .Landscape = False
                ' PrintDocument margins are in hundredths of an inch, so this gives 1.5 inches
                ' left and top and 0.5 inches right and bottom.
                .Margins.Left = 150
                .Margins.Top = 150
                .Margins.Right = 50
                .Margins.Bottom = 50
            End With
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Size = New Size(Me.Width, Me.Height)
            ' The page is fitted to the paper width, with preview and page setup dialogs. The
            ' footer's {0} and {1} are filled with the page number and the page count.
            .PrintGrid("Gewicht", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPageSetupDialog, titel, vbTab & "Seite {0} von {1}")
            .Styles.Fixed.BackColor = Color.WhiteSmoke
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
            .Cols(3).Visible = True
            .ShowButtons = ShowButtonsEnum.Always
        End With
    End Sub

    Private Sub chkLines_CheckedChanged(sender As Object, e As EventArgs) Handles chkLines.CheckedChanged
        If chkLines.Checked Then
            ' Shows light gray horizontal lines between rows, or no cell borders when unchecked.
            tabGewicht.Styles.Normal.Border.Style = BorderStyleEnum.Flat
            tabGewicht.Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            tabGewicht.Styles.Normal.Border.Color = Color.LightGray
        Else
            tabGewicht.Styles.Normal.Border.Style = BorderStyleEnum.None
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub tabgewicht_AfterEdit(sender As Object, e As RowColEventArgs) Handles tabGewicht.AfterEdit
        ' Each finished cell edit re-sorts by date and saves the whole file.
        Dim crit As SortFlags = SortFlags.Ascending
        tabGewicht.Sort(crit, 1)
        Call SaveGewicht()
    End Sub

    Private Sub tabgewicht_AfterRowColChange(sender As Object, e As RangeEventArgs) Handles tabGewicht.AfterRowColChange
        ' A click in the row header column (0) switches back to row selection, like btnAuswZeile
        ' but without the message.
        If tabGewicht.MouseCol = 0 Then
            tabGewicht.SelectionMode = SelectionModeEnum.ListBox
            btnAuswZeile.Enabled = False
            btnAuswZeile.BackColor = Color.LightSteelBlue
            btnEdit.Enabled = True
            btnEdit.BackColor = Color.LightGreen
            Exit Sub
        End If
        If tabGewicht.Row < 1 Then Exit Sub
        ' Editing starts automatically only in edit mode, which is when btnEdit is disabled.
        If btnEdit.Enabled = True Then Exit Sub

        Dim r As Integer = -1
        Dim c As Integer = -1

        Try
            With tabGewicht
                r = .Row
                c = .Col
                If r > 0 Then
                    ' Only the weight and note columns open their editor at once with the whole
                    ' text selected; the date column uses the grid's normal editing.
                    Select Case c
                        Case 3
                            .Select(r, c)
                            .StartEditing(r, c)
                            Dim f As String = .GetData(r, c)
                            If Not IsNothing(f) Then
                                ' Edit-Control den vollen String übergeben
                                edTxt.SelectionStart = 0
                                edTxt.SelectionLength = f.Length
                            End If
                        Case 2
                            .Select(r, c)
                            .StartEditing(r, c)
                            Dim gew As String = .GetData(r, c)
                            If Not IsNothing(gew) Then
                                ' Edit-Control den vollen String übergeben
                                edZahl.SelectionStart = 0
                                edZahl.SelectionLength = gew.Length
                            End If

                    End Select
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer = 0
        Dim blutDruck As Single
        With frmMediDatErf.tabBlutdruck
            ' The loop reads from row 2 on, so fewer than 3 rows in tabBlutdruck means there is
            ' nothing to import.
            If .Rows.Count < 3 Then
                MessageBox.Show("Keine Daten vorhanden!",
                            "Gewicht aus Tabelle Blutruck importieren",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
                Exit Sub
            End If
            If tabGewicht.Rows.Count > 1 Then
                If MessageBox.Show("Sollen die bereits vorhandenen Daten gelöscht werden?",
                            "Gewicht aus Tabelle Blutruck importieren",
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Information) = DialogResult.Yes Then
                    ' Answering Yes cuts the grid back to its header row; answering No appends the
                    ' imported rows to the existing ones.
                    tabGewicht.Rows.Count = 1
                End If
            End If
            blutDruck = -1
            ' For each row, the value in column 6 is copied into the weight column and column 2
            ' into the date column. Rows whose value is empty, 0 or below are skipped, and the note
            ' stays empty.
            For i = 2 To .Rows.Count - 1
                blutDruck = Val(.GetData(i, 6))
                If blutDruck > 0 Then
                    tabGewicht.Rows.Count = tabGewicht.Rows.Count + 1
                    tabGewicht.SetData(tabGewicht.Rows.Count - 1, 1, .GetData(i, 2))
                    tabGewicht.SetData(tabGewicht.Rows.Count - 1, 2, .GetData(i, 6))
                End If
            Next
        End With
        ' Saving and sorting happen only on Yes. On No the imported rows stay in the grid unsaved
        ' until the next save.
        If MessageBox.Show("Sollen die importierten Daten gespeichert werden?!",
                           "Importierte Daten speichern",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Information) = DialogResult.Yes Then
            Call SaveGewicht()
            Dim crit As SortFlags = SortFlags.Ascending
            tabGewicht.Sort(crit, 1)

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Needs at least two data rows. AnzMessw counts all data rows, hidden ones included, while
        ' Anz counts the visible rows from row 2 on.
        If tabGewicht.Rows.Count < 3 Then Exit Sub
        OnlyGew = True
        AnzMessw = tabGewicht.Rows.Count - 1
        Dim i As Integer = 0
        Dim j As Integer = 0
        Anz = 0
        With tabGewicht
            .Redraw = False
            For i = 2 To .Rows.Count - 1
                If .Rows(i).Visible = True Then Anz = Anz + 1
            Next
            .Redraw = True
            ' Min and max are taken over column 2 for all data rows, then rounded outward to whole
            ' numbers: a minimum of 72.4 gives 71 and a maximum of 80.6 gives 81.
            minG = Int(.Aggregate(AggregateEnum.Min, 1, 2, .Rows.Count - 1, 2, AggregateFlags.None)) - 1
            maxG = Int(.Aggregate(AggregateEnum.Max, 1, 2, .Rows.Count - 1, 2, AggregateFlags.None)) + 1
        End With
        Dim fD As New frmDiagrAlle
        ' OnlyGew stays True after the dialog closes; FormClosed clears it.
        fD.ShowDialog()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If tabGewicht.Rows.Count < 3 Then Exit Sub

        If tabGewicht.Rows.Selected.Count < 2 Then
            MessageBox.Show("Es müssen mindestens 2 Zeilen ausgewählt sein!",
                            "Diagramm ausgewählte zZilen",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        OnlyGew = True
        ' Hides every row, then shows only the selected ones, so the count and the ExcludeHidden
        ' min/max below cover just the selection.
        For Each zeile As Row In tabGewicht.Rows
            tabGewicht.Rows(zeile.Index).Visible = False
        Next
        For Each zeile As Row In tabGewicht.Rows.Selected
            tabGewicht.Rows(zeile.Index).Visible = True
        Next
        AnzMessw = tabGewicht.Rows.Selected.Count()
        Dim i As Integer = 0
        Dim j As Integer = 0
        Anz = 0
        With tabGewicht
            .Redraw = False
            For i = 2 To .Rows.Count - 1
                If .Rows(i).Visible = True Then Anz = Anz + 1
            Next
            .Redraw = True

            ' Hidden rows are left out here, so with selected weights 70.2 and 74.8 the range
            ' becomes 69 to 75.
            minG = Int(.Aggregate(AggregateEnum.Min, 1, 2, .Rows.Count - 1, 2, AggregateFlags.ExcludeHidden)) - 1
            maxG = Int(.Aggregate(AggregateEnum.Max, 1, 2, .Rows.Count - 1, 2, AggregateFlags.ExcludeHidden)) + 1
        End With
        Dim fD As New frmDiagrAlle
        fD.ShowDialog()
        ' Makes every row visible again, which also removes any month, year or note filter that
        ' was active before.
        If tabGewicht.Rows.Selected.Count > 1 Then
            For Each zeile As Row In tabGewicht.Rows
                tabGewicht.Rows(zeile.Index).Visible = True
            Next
        End If
        OnlyGew = False
    End Sub

End Class
