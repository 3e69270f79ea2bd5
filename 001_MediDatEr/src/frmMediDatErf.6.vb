' Loads two grids from tab-separated Unicode text files, drives the blood pressure entry fields
' and filters and summarises the rows of tabBlutdruck. The entry boxes form a chain: Enter moves
' focus from txtObWert through txtUntWert, txtPuls, txtGewicht, cboMoMiAb and txtAnmerkung to
' btnBlutdrWerte, and typing or leaving a box with a value enables and colours that button.
' Filtering by month, note or dialog choice hides rows from row 2 on. SaveTab makes SaveTabelle
' run before a month filter. NoFiltern stops the combo handlers from refiltering while the code
' itself sets a caption. AuswMo holds the month number that LadeMonat and btnFilter_Click compare
' against.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets tabZucker to the fixed row and 8 columns, then loads PfadTabZucker only if the file
    ''' exists. A missing file still gets the formatting and sort below. Any exception skips the
    ''' remaining steps and shows a message.
    ''' </summary>
    Private Sub LadeTabZucker()
        With tabZucker
            .Rows.Count = 1
            .Cols.Count = 8
            ' An empty path exits before any formatting, so the grid stays bare with its default
            ' column settings.
            If PfadTabZucker = "" Then Exit Sub
            Try
                If My.Computer.FileSystem.FileExists(PfadTabZucker) = True Then
                    .LoadGrid(PfadTabZucker, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
                End If
                ' A loaded file with 9 columns is cut back to 8, dropping the last column.
                If .Cols.Count = 9 Then .Cols.Count = 8
                ' Sizes columns 1 to 6 to their content plus 22 pixels of extra space.
                .AutoSizeCols(1, 6, 22)
                .Cols(3).AllowEditing = False
                .Cols(3).Editor = edWert
                .Cols(3).Style.TextAlign = TextAlignEnum.RightCenter
                Dim SF As SortFlags = SortFlags.Ascending
                ' Sorts ascending on columns 1 through 2.
                .Sort(SF, 1, 2)
            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Tabelle ZUCKER " & ex.Message)
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Sets 80 rows before loading, and a successful load replaces them. Unlike LadeTabZucker, the
    ''' formatting sits outside the Try, so it still runs after a failed load, though not when the
    ''' path is empty.
    ''' </summary>
    Private Sub LadeTabLaborWerte()
        With tabLabor
            .Rows.Count = 80
            If PfadTabBlutw = "" Then Exit Sub
            Try
                If My.Computer.FileSystem.FileExists(PfadTabBlutw) = True Then
                    .LoadGrid(PfadTabBlutw, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Tabelle Blutwerte " & ex.Message)
            End Try
            .AutoSizeCols(1, .Cols.Count - 1, 2)
            ' Every column from 6 on becomes read-only with the edWert editor and gets the same
            ' placeholder caption.
            For i As Integer = 6 To .Cols.Count - 1
                .Cols(i).AllowEditing = False
                .Cols(i).Editor = edWert
                .Cols(i).Style.TextAlign = TextAlignEnum.RightCenter
                ' The Fixed style is grid-wide, so this centres all fixed cells, not only column
                ' i.
                .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter
                .Cols(i).Caption = "<       >"
            Next
            ' Column 1 works as a show flag: rows from 3 on whose column 1 is False are hidden,
            ' while rows 0 to 2 always stay visible.
            For r As Integer = 3 To .Rows.Count - 1
                If .GetData(r, 1) = False Then .Rows(r).Visible = False
            Next
        End With
    End Sub
    ''' <summary>
    ''' The button is enabled whatever was chosen, but CboAktualisieren runs only for the three
    ''' time-of-day entries.
    ''' </summary>
    Private Sub cboMoMiAb_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMoMiAb.DropDownClosed
        btnBlutdrWerte.Enabled = True
        If cboMoMiAb.Text = "Morgens" Or cboMoMiAb.Text = "Mittags" Or cboMoMiAb.Text = "Abends" Then
            CboAktualisieren()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Closing the calendar, pressing Enter (code 13) or leaving the date picker all start the
    ''' entry chain at txtObWert.
    ''' </summary>
    Private Sub DatumMessung_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatumMessung.CloseUp
        txtObWert.Focus()
    End Sub
    Private Sub DatumMessung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DatumMessung.KeyPress
        If Asc(e.KeyChar) = 13 Then
            txtObWert.Focus()
        End If
    End Sub
    Private Sub DatumMessung_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatumMessung.LostFocus
        txtObWert.Focus()
    End Sub
    ''' <summary>
    ''' NoFiltern is raised by btnFilter_Click while it writes this combo's caption, so its own
    ''' filter is not replaced. Index 0 shows every row from 2 on. Any other index n filters to
    ''' month n of the current year; index 3, for example, keeps only March rows.
    ''' </summary>
    Private Sub cboMonat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonat.SelectedIndexChanged
        If NoFiltern = True Then Exit Sub
        If SaveTab = True Then
            SaveTabelle()
        End If
        If cboMonat.SelectedIndex = 0 Then            'Filter Monat zeigt alle Zeilen
            With tabBlutdruck
                ' The grid is hidden as well as not redrawn while every row is unhidden, and shown
                ' again afterwards.
                .Visible = False
                If .Rows.Count > 2 Then
                    .Redraw = False
                    For r As Integer = 2 To .Rows.Count - 1
                        .Rows(r).Visible = True
                    Next
                    .Redraw = True
                End If
                .Visible = True
            End With
        Else
            AuswMo = cboMonat.SelectedIndex
            LadeMonat()
            btnReset.Enabled = True
            btnReset.BackColor = Color.LightGreen
        End If
    End Sub
    ''' <summary>
    ''' Shows only rows whose column 2 date falls in month AuswMo of the current year. A May row
    ''' from last year is hidden when AuswMo is 5.
    ''' </summary>
    Private Sub LadeMonat()
        Dim dtAllgDat As New Date

        dtAllgDat = DateTime.Now ' Aktuelle Uhrzeit und aktuelles Datum holen
        ' Assigning the short date string back to a Date drops the time of day, leaving today at
        ' midnight as the fallback date.
        dtAllgDat = dtAllgDat.ToShortDateString

        Dim AktY As Integer = Date.Today.Year
        With tabBlutdruck
            If .Rows.Count > 2 Then
                .Redraw = False
                For i As Integer = 2 To .Rows.Count - 1
                    ' A cell that is not a date keeps the previous row's date, or today's date for
                    ' the first rows, so that row is shown or hidden along with its predecessor.
                    If IsDate(.GetData(i, 2)) Then dtAllgDat = .GetData(i, 2)
                    If dtAllgDat.Month = AuswMo And dtAllgDat.Year = AktY Then
                        .Rows(i).Visible = True
                    Else
                        .Rows(i).Visible = False
                    End If
                Next
                .Redraw = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' An empty box is not numeric either, so it also gets the message and is reset to 0. Pasted
    ''' text bypasses the KeyPress filter, so the value is checked here again.
    ''' </summary>
    Private Sub txtObWert_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObWert.LostFocus
        If Not IsNumeric(txtObWert.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtObWert.Text = "0"
            Exit Sub
        End If
        If txtObWert.Text = "" Or txtObWert.Text = Nothing Then
            txtObWert.Text = "0"
        End If
        If Not IsNumeric(txtObWert.Text) Then
            txtObWert.Text = "0"
        End If
        ' Only a non-zero value enables btnBlutdrWerte and turns it green.
        If Not txtObWert.Text = "0" Then
            btnBlutdrWerte.Enabled = True
            btnBlutdrWerte.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub txtObWert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObWert.GotFocus
        ' Selecting the whole text on focus lets a new value overwrite the old one.
        txtObWert.SelectionStart = 0 : txtObWert.SelectionLength = txtObWert.TextLength
    End Sub
    Private Sub txtObWert_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObWert.KeyDown
        ' SuppressKeyPress keeps Enter away from KeyPress and the text box before focus moves on.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtUntWert.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only digits (48–57), backspace (8) and minus (45) pass; any other key is swallowed. Each
    ''' accepted key enables and colours the button.
    ''' </summary>
    Private Sub txtObWert_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtObWert.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 45
                btnBlutdrWerte.Enabled = True
                btnBlutdrWerte.BackColor = Color.LightGreen
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtUntWert_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUntWert.LostFocus
        If Not IsNumeric(txtUntWert.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtUntWert.Text = "0"
            Exit Sub
        End If
        If txtUntWert.Text = "" Or txtUntWert.Text = Nothing Then
            txtUntWert.Text = "0"
        End If
        If Not IsNumeric(txtUntWert.Text) Then
            txtUntWert.Text = "0"
        End If
        If Not txtUntWert.Text = "0" Then
            btnBlutdrWerte.Enabled = True
            btnBlutdrWerte.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub txtUntWert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUntWert.GotFocus
        txtUntWert.SelectionStart = 0 : txtUntWert.SelectionLength = txtUntWert.TextLength
    End Sub
    Private Sub txtUntWert_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUntWert.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtPuls.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Unlike txtObWert, no minus sign is accepted here: only digits and backspace.
    ''' </summary>
    Private Sub txtUntWert_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUntWert.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                btnBlutdrWerte.Enabled = True
                btnBlutdrWerte.BackColor = Color.LightGreen
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtPuls_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPuls.LostFocus
        If Not IsNumeric(txtPuls.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtPuls.Text = "0"
            Exit Sub
        End If
        If txtPuls.Text = "" Or txtPuls.Text = Nothing Then
            txtPuls.Text = "0"
        End If
        If Not IsNumeric(txtPuls.Text) Then
            txtPuls.Text = "0"
        End If
        If Not txtPuls.Text = "0" Then
            btnBlutdrWerte.Enabled = True
            btnBlutdrWerte.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub txtPuls_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPuls.GotFocus
        txtPuls.SelectionStart = 0 : txtPuls.SelectionLength = txtPuls.TextLength
    End Sub
    Private Sub txtPuls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPuls.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Enter in txtPuls moves on to txtGewicht.
            txtGewicht.Focus()
        End If
    End Sub
    Private Sub txtPuls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPuls.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                btnBlutdrWerte.Enabled = True
                btnBlutdrWerte.BackColor = Color.LightGreen
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Runs the same checks as txtObWert_LostFocus, for the weight box.
    ''' </summary>
    Private Sub txtGewicht_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht.LostFocus
        If Not IsNumeric(txtGewicht.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGewicht.Text = "0"
            Exit Sub
        End If
        If txtGewicht.Text = "" Or txtGewicht.Text = Nothing Then
            txtGewicht.Text = "0"
        End If
        If Not IsNumeric(txtGewicht.Text) Then
            txtGewicht.Text = "0"
        End If
        If Not txtGewicht.Text = "0" Then
            btnBlutdrWerte.Enabled = True
            btnBlutdrWerte.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub txtGewicht_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht.GotFocus
        txtGewicht.SelectionStart = 0 : txtGewicht.SelectionLength = txtGewicht.TextLength
    End Sub
    Private Sub txtGewicht_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGewicht.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cboMoMiAb.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Comma (44) is also accepted so a weight can carry decimals. Whether a value such as 72,5
    ''' then passes IsNumeric on leaving the box depends on the current culture.
    ''' </summary>
    Private Sub txtGewicht_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGewicht.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 44
                btnBlutdrWerte.Enabled = True
                btnBlutdrWerte.BackColor = Color.LightGreen
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Enter in the time-of-day combo moves focus on to txtAnmerkung.
    ''' </summary>
    Private Sub cboMoMiAb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMoMiAb.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtAnmerkung.Focus()
        End If
    End Sub
    Private Sub cboMoMiAb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMoMiAb.KeyPress

    End Sub
    Private Sub txtAnmerkung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnmerkung.GotFocus
        txtAnmerkung.SelectionStart = 0 : txtAnmerkung.SelectionLength = txtAnmerkung.TextLength
    End Sub
    Private Sub txtAnmerkung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnmerkung.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Enter in the note box ends the chain on btnBlutdrWerte.
            btnBlutdrWerte.Focus()
        End If
    End Sub
    Private Sub txtANmerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnmerkung.KeyPress
        ' A typed double quote (34) is replaced by character 0 before the box handles the key.
        If Asc(e.KeyChar) = 34 Then e.KeyChar = ChrW(0)
    End Sub
    ''' <summary>
    ''' Any filtering the cboAnmerkung handler does when its index is cleared is undone by the loop
    ''' below, because the loop runs afterwards.
    ''' </summary>
    Private Sub ButtonsReset()
        ' Setting only the caption below keeps the chosen entry under Mono: the same entry chosen
        ' again would then filter by the caption. The choice is cleared first.
        cboAnmerkung.SelectedIndex = -1
        cboTageszeit.SelectedIndex = -1

        With tabBlutdruck                                   'Alle Buttons zur Dastellung zurücksetzen nach Monat, Anmerkung, Filterung
            ' Every row from 2 on is shown again, unselected and stripped of its own style, so
            ' highlights from earlier filtering disappear. The alternate colour is then restored
            ' from fr, fg and fb.
            .Redraw = False
            For r As Integer = 2 To .Rows.Count - 1
                .Rows(r).Visible = True                     'Zeige Zeile
                .Rows(r).Selected = False                   'Setze Zeilenhervorhebung zurück
                .Rows(r).Style = Nothing
            Next
            .Redraw = True
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
        End With
        cboMonat.Text = "Filter Monat"                   'Combos zurücksetzen
        cboAnmerkung.Text = "Filter Anmerkung"
        cboTageszeit.Text = "Filter Tageszeit"
        ' btnReset only loses its green colour here and stays enabled.
        btnReset.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub btnResetMonat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ButtonsReset()
    End Sub

    ''' <summary>
    ''' Matches column 8 against the combo text exactly but ignoring case, so "sport" matches
    ''' "Sport". This filter replaces any month filter: rows hidden by month reappear if their note
    ''' matches.
    ''' </summary>
    Private Sub cboAnmerkung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAnmerkung.SelectedIndexChanged
        If NoFiltern = True Then Exit Sub
        Dim Z1 As String = ""
        With tabBlutdruck
            .Redraw = False
            For r As Integer = 2 To .Rows.Count - 1
                ' Empty note cells are written back as "" so the string comparison below never
                ' sees Nothing.
                If .GetData(r, 8) = Nothing Then .SetData(r, 8, "")
                Z1 = .GetData(r, 8)
                If Z1.ToUpper = cboAnmerkung.Text.ToUpper Then
                    .Rows(r).Visible = True
                Else
                    .Rows(r).Visible = False
                End If
            Next r
            .Redraw = True
        End With
        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' Shows frmDialog modally, then reads FiMo, FiAnm and FiMonat once it has closed. Cancel, no
    ''' month (FiMo = -1) or an empty FiAnm leaves the grid unchanged.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click

        Dim FiAnmerkung As String
        Dim frm As New frmDialog
        Dim Ergebnis As Windows.Forms.DialogResult = frm.ShowDialog()
        frm.Dispose()

        If Ergebnis = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        If FiMo = -1 Or FiAnm = "" Then
            Exit Sub
        End If
        If SaveTab = True Then
            SaveTabelle()
        End If
        ' FiMo is zero-based, so FiMo 0 becomes month 1.
        AuswMo = FiMo + 1
        FiAnmerkung = ""
        Dim dtAllgDat As New Date
        dtAllgDat = DateTime.Now ' Aktuelle Uhrzeit und aktuelles Datum holen
        dtAllgDat = dtAllgDat.ToShortDateString
        With tabBlutdruck
            If .Rows.Count > 2 Then
                .Redraw = False
                For i As Integer = 2 To .Rows.Count - 1
                    FiAnmerkung = .GetData(i, 7)
                    If FiAnmerkung = Nothing Then
                        FiAnmerkung = ""
                    End If
                    If IsDate(.GetData(i, 2)) Then
                        ' A row whose column 2 is not a date reuses the previous row's date, as in
                        ' LadeMonat.
                        dtAllgDat = .GetData(i, 2) : End If
                    ' Unlike the month combo, this matches the month in any year. FiAnm is the
                    ' time of day chosen in frmDialog, so it is compared with column 7.
                    If dtAllgDat.Month = AuswMo And FiAnmerkung.ToUpper = FiAnm.ToUpper Then
                        .Rows(i).Visible = True
                    Else
                        .Rows(i).Visible = False
                    End If
                Next i
                .Redraw = True
            End If
        End With
        ' NoFiltern is raised so that writing the caption cannot start cboMonat's filter, which
        ' would show only current-year rows and replace this result.
        NoFiltern = True
        cboMonat.Text = FiMonat
        btnReset.Enabled = True
        btnReset.BackColor = Color.LightGreen
        NoFiltern = False
        ' The stripes are reapplied after filtering, since rows have been hidden.
        AlternateStyleBlutdr()
    End Sub
    ''' <summary>
    ''' Picks the statistics column from the option buttons: 5 for optPuls, 4 for optUntWert, and 3
    ''' for optObWert or when none is checked.
    ''' </summary>
    Private Sub MinMaxErmittteln()

        If optPuls.Checked Then
            MiMa = 5
        ElseIf optObWert.Checked Then
            MiMa = 3
        ElseIf optUntWert.Checked Then
            MiMa = 4
        Else
            MiMa = 3
        End If

        With tabBlutdruck
            ' With two rows or fewer the four boxes keep their previous values.
            If .Rows.Count > 2 Then
                ' Int truncates, so an average of 127.8 is shown as 127. The aggregates cover
                ' the shown rows of column MiMa from row 2 to the last row.
                txtDurchschnitt.Text = Int(.Aggregate(AggregateEnum.Average, 2, MiMa, .Rows.Count - 1, MiMa, AggregateFlags.ExcludeHidden))
                txtMin.Text = Int(.Aggregate(AggregateEnum.Min, 2, MiMa, .Rows.Count - 1, MiMa, AggregateFlags.ExcludeHidden))
                txtMax.Text = Int(.Aggregate(AggregateEnum.Max, 2, MiMa, .Rows.Count - 1, MiMa, AggregateFlags.ExcludeHidden))
                txtCount.Text = Int(.Aggregate(AggregateEnum.Count, 2, MiMa, .Rows.Count - 1, MiMa, AggregateFlags.ExcludeHidden))
            End If
        End With
    End Sub

    ''' <summary>
    ''' The three option buttons recompute only on a mouse click, so changing the choice with the
    ''' keyboard leaves the figures as they were.
    ''' </summary>
    Private Sub optUntWert_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optUntWert.MouseClick
        MinMaxErmittteln()
    End Sub
    Private Sub optPuls_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optPuls.MouseClick
        MinMaxErmittteln()
    End Sub
    Private Sub optObWert_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optObWert.MouseClick
        MinMaxErmittteln()
    End Sub
End Class
