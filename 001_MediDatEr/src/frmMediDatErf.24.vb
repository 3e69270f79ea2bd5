' Handles part of a form for entering health readings: it colours blood-sugar values in the sugar
' grid against user-set limits and stores the sugar and blood-pressure limits in small files under
' PfadUser. It also filters the blood-pressure grid by month and the sugar grid by year, imports
' blood-pressure records, and checks input in the price and co-payment boxes. The load routines
' fill the limit text boxes, and the save routines write them back whenever a LostFocus handler
' accepts the input. The filters hide grid rows and enable btnReset, and typing in the price boxes
' enables btnMedikamente. Option Strict Off lets Val results, cell objects and integers be
' assigned to text and compared without explicit conversions.
Option Strict Off

Imports Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the visibility of column 7 on every change instead of reading Checked, so the check
    ''' box and the column only stay in step if they start in step.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnmZuck.CheckedChanged
        tabZucker.Cols(7).Visible = Not tabZucker.Cols(7).Visible
    End Sub

    ''' <summary>
    ''' The button's own caption holds its state. With the reset caption, it clears the styles of
    ''' columns 3–4 in all data rows. With any other caption, it colours column 3 against the limits
    ''' and swaps the caption. With limits 130/80, a value of 145 turns red, 75 turns royal blue,
    ''' and both 100 and 130 turn dark green, because only values strictly above or below a limit
    ''' count.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With tabZucker
            Try
                ' The mode is chosen by comparing the caption text, so these strings must match
                ' the captions set further down exactly.
                If Button1.Text = "Reset Farbmarkierung Zuckerwerte" Then
                    Button1.Text = "Abweichungen von Norm hervorheben"
                    Dim cr As C1.Win.C1FlexGrid.CellRange
                    ' The range runs from the first non-fixed row to the last row and covers
                    ' columns 3 and 4.
                    cr = .GetCellRange(.Rows.Fixed, 3, .Rows.Count - 1, 4)
                    .Clear(ClearFlags.Style, cr)
                    .AutoSizeCol(3, 10)
                Else
                    Dim NormHi, NormLow As Integer

                    ' Val reads only the leading number and gives 0 for empty or non-numeric text,
                    ' so an empty upper limit colours every positive value red; the Double result
                    ' is rounded into the Integer.
                    NormHi = Val(txtNormHi.Text)
                    NormLow = Val(txtNormLow.Text)

                    ' With no data rows nothing is coloured and the caption stays the same, so the
                    ' next click tries again.
                    If .Rows.Count > .Rows.Fixed Then
                        ' Hiding the grid and suspending redraw avoids a repaint for each styled
                        ' cell during the loop.
                        .Visible = False
                        .Redraw = False
                        Dim cr As C1.Win.C1FlexGrid.CellRange
                        Dim y As Integer
                        For y = .Rows.Fixed To .Rows.Count - 1
                            cr = .GetCellRange(y, 3, y, 3)
                            ' StyleNew gives each cell its own style, so colouring one value
                            ' leaves the styles of the other cells unchanged.
                            If cr.Data > NormHi Then
                                cr.StyleNew.ForeColor = Color.Red
                            Else
                                If cr.Data < NormLow Then
                                    cr.StyleNew.ForeColor = Color.RoyalBlue
                                Else
                                    cr.StyleNew.ForeColor = Color.DarkGreen
                                End If
                            End If


                        Next
                        .Redraw = True
                        .Visible = True
                        Button1.Text = "Reset Farbmarkierung Zuckerwerte"
                    End If
                End If
            Catch ex As Exception
                ' On any error the grid is made visible and redrawn again so it is not left
                ' hidden; the caption is not switched.
                .Redraw = True
                .Visible = True
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Deletes normwert.dat and rewrites it with one WriteLine record holding the upper and then
    ''' the lower sugar limit as quoted, comma-separated fields, which is the layout LadeNormZucker
    ''' reads back with Input.
    ''' </summary>
    Private Sub SaveNormZucker()
        Dim NormWertFile As String
        Dim nfile As Integer

        ' PfadUser is joined to the file name with no separator in between, so it must already end
        ' with one.
        NormWertFile = PfadUser
        NormWertFile = NormWertFile & "normwert.dat"

        ' The delete runs before the Try, so an error while deleting reaches the caller instead of
        ' the message box.
        If My.Computer.FileSystem.FileExists(NormWertFile) Then Kill(NormWertFile)
        nfile = FreeFile()
        Try
            FileOpen(nfile, NormWertFile, OpenMode.Output)
            WriteLine(nfile, txtNormHi.Text, txtNormLow.Text)
            FileClose(nfile)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Schreiben der Datei normwert.dat")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the sugar limits into the text boxes. If the file is missing, it writes the defaults
    ''' 130/80. If reading fails, it shows a message, closes the file number and rewrites the
    ''' defaults, so the next load finds a valid file.
    ''' </summary>
    Private Sub LadeNormZucker()
        Dim NormWertFile As String
        Dim nfile As Integer

        NormWertFile = PfadUser
        NormWertFile = NormWertFile & "normwert.dat"

        Try
            nfile = FreeFile()
            If My.Computer.FileSystem.FileExists(NormWertFile) Then
                FileOpen(nfile, NormWertFile, OpenMode.Input)
                ' Input reads the fields in the order WriteLine wrote them: upper limit first,
                ' then lower limit.
                Input(nfile, txtNormHi.Text)
                Input(nfile, txtNormLow.Text)
                FileClose(nfile)
                ' An empty field falls back to its default; the integer becomes the text "130" or
                ' "80".
                If txtNormHi.Text = "" Then txtNormHi.Text = 130
                If txtNormLow.Text = "" Then txtNormLow.Text = 80
            Else
                txtNormHi.Text = 130
                txtNormLow.Text = 80
                FileOpen(nfile, NormWertFile, OpenMode.Output)
                WriteLine(nfile, txtNormHi.Text, txtNormLow.Text)
                FileClose(nfile)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Datei normwert.dat", "Fehler", _
                     MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Closing the file number first lets the same number be opened for output below even
            ' if the failure happened while the file was open.
            FileClose(nfile)
            txtNormHi.Text = 130
            txtNormLow.Text = 80
            ' This rewrite lies outside any Try, so an error here propagates to the caller.
            FileOpen(nfile, NormWertFile, OpenMode.Output)
            WriteLine(nfile, txtNormHi.Text, txtNormLow.Text)
            FileClose(nfile)
        End Try
    End Sub

    ''' <summary>
    ''' Saves whenever the text is numeric; unlike the blood-pressure limits, there is no range
    ''' check.
    ''' </summary>
    Private Sub txtNormHi_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNormHi.LostFocus
        If IsNumeric(txtNormHi.Text) Then SaveNormZucker()
    End Sub

    Private Sub txtNormLow_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNormLow.LostFocus
        If IsNumeric(txtNormLow.Text) Then SaveNormZucker()
    End Sub

    ''' <summary>
    ''' impDat is cleared before the import dialog opens, so the grid is refreshed only if impDat is
    ''' True after the dialog closes. In that case the columns are sized, the rows are sorted by
    ''' column 2 ascending, and the min/max values are recalculated and the table saved.
    ''' </summary>
    Private Sub mnuImpBlutdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpBlutdr.Click
        impDat = False
        Dim fm As New frmImportKunden

        fm.ShowDialog()

        If impDat Then
            tabBlutdruck.AutoSizeCols(1, 8, 10)
            tabBlutdruck.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, 2)

            ' More than two rows means at least one data row below the two header rows; the
            ' selection moves to the last row, which holds the highest column 2 value after the
            ' ascending sort.
            If tabBlutdruck.Rows.Count > 2 Then
                tabBlutdruck.Row = tabBlutdruck.Rows.Count - 1
                tabBlutdruck.RowSel = tabBlutdruck.Rows.Count - 1
            End If

            SaveTab = False
            MinMaxErmittteln()
            SaveTabelle()
        End If

    End Sub

    ''' <summary>
    ''' Filters the blood-pressure grid to the month AuswMo of the year FilterJahr. AuswMonat is
    ''' True only while the selection dialog is open. Cancel or an empty FilterJahr leaves all rows
    ''' as they were.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        AuswMonat = True

        Dim fm As New frmAuswJahr
        Dim f As String
        Dim dtum As DateTime = New DateTime
        Dim xx As Integer

        fm.ShowDialog()
        AuswMonat = False
        If fm.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' nicht filtern
        Else

            If FilterJahr = "" Then Exit Sub
            f = ""

            dtum = DateTime.Now
            ' Converting to a short date string and back drops the time of day; this value is used
            ' for rows checked before the first valid date.
            dtum = dtum.ToShortDateString()

            If tabBlutdruck.Rows.Count > 2 Then
                tabBlutdruck.Redraw = False
                For xx = 2 To tabBlutdruck.Rows.Count - 1
                    ' A row whose column 2 holds no date reuses the date of the row above, so it
                    ' is shown or hidden together with that row; for example, a blank row under a
                    ' row inside the chosen month stays visible.
                    If IsDate(tabBlutdruck.GetData(xx, 2)) Then
                        dtum = tabBlutdruck.GetData(xx, 2)
                    End If
                    If dtum.Year = Val(FilterJahr) And dtum.Month = AuswMo Then
                        tabBlutdruck.Rows(xx).Visible = True
                    Else
                        tabBlutdruck.Rows(xx).Visible = False
                    End If
                Next
                tabBlutdruck.Redraw = True
            End If

            ' NoFiltern is True only while btnReset is being enabled and coloured.
            NoFiltern = True
            btnReset.Enabled = True
            btnReset.BackColor = Color.LightGreen
            NoFiltern = False
            AuswMonat = False
        End If
    End Sub

    ''' <summary>
    ''' Filters the sugar grid to the year FilterJahr, using the date in column 1. If no row
    ''' matches, it shows a message and makes all rows visible again. Otherwise it calls
    ''' DurchschnZucker on the filtered grid and enables btnReset. btnZuckAlle is enabled in both
    ''' cases.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Dim dtum As DateTime = New DateTime
        Dim f As String
        Dim xx As Integer
        Dim anzFund As Boolean = False

        Dim fm As New frmAuswJahr
        fm.ShowDialog()
        If fm.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' nicht filtern
            Exit Sub
        Else

            If FilterJahr = "" Then
                Exit Sub
            End If
            f = ""

            dtum = DateTime.Now
            dtum = dtum.ToShortDateString()

            If tabZucker.Rows.Count > 2 Then

                tabZucker.Redraw = False

                ' The filter loop starts at row 1, while the loop that shows all rows again starts
                ' at Rows.Fixed.
                For xx = 1 To tabZucker.Rows.Count - 1
                    If IsDate(tabZucker.GetData(xx, 1)) Then
                        dtum = tabZucker.GetData(xx, 1)
                    End If
                    ' Val turns FilterJahr into a number for comparison with the year; rows
                    ' without a date reuse the previous row's date, as in the month filter.
                    If dtum.Year = Val(FilterJahr) Then
                        tabZucker.Rows(xx).Visible = True
                        anzFund = True
                    Else
                        tabZucker.Rows(xx).Visible = False
                    End If
                Next
                tabZucker.Redraw = True
            End If

            With tabZucker
                If Not anzFund Then
                    MessageBox.Show("Keine Daten für das ausgewählte Jahr gefunden!", "Filter Jahr", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    .Redraw = False
                    Dim x As Integer
                    For x = .Rows.Fixed To .Rows.Count - 1
                        .Rows(x).Visible = True
                    Next
                    .Redraw = True
                Else
                    DurchschnZucker()
                    btnReset.Enabled = True
                    btnReset.BackColor = Color.LightGreen
                End If
            End With

            btnZuckAlle.Enabled = True
            btnZuckAlle.BackColor = Color.LightGreen
        End If
    End Sub
    ''' <summary>
    ''' Deletes normbtdrk.dat and rewrites it with the upper and then the lower blood-pressure limit
    ''' in the same record layout as the sugar limits; it is Public, unlike SaveNormZucker.
    ''' </summary>
    Public Sub SaveNormBltdrk()

        Dim NormWertFile As String
        Dim nfile As Integer

        NormWertFile = PfadUser
        NormWertFile = NormWertFile & "normbtdrk.dat"

        If My.Computer.FileSystem.FileExists(NormWertFile) Then Kill(NormWertFile)
        nfile = FreeFile()
        Try
            FileOpen(nfile, NormWertFile, OpenMode.Output)
            WriteLine(nfile, txtNormO.Text, txtNormU.Text)
            FileClose(nfile)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Schreiben der Datei normbtdrk.dat")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the blood-pressure limits the same way as the sugar limits, with defaults 139/85 for a
    ''' missing or unreadable file and for empty fields.
    ''' </summary>
    Private Sub LadeNormBltdrk()

        Dim NormWertFile As String
        Dim nfile As Integer

        NormWertFile = PfadUser
        NormWertFile = NormWertFile & "normbtdrk.dat"

        Try
            nfile = FreeFile()
            If My.Computer.FileSystem.FileExists(NormWertFile) Then
                FileOpen(nfile, NormWertFile, OpenMode.Input)
                Input(nfile, txtNormO.Text)
                Input(nfile, txtNormU.Text)
                FileClose(nfile)
                If txtNormO.Text = "" Then txtNormO.Text = 139
                If txtNormU.Text = "" Then txtNormU.Text = 85
                ' The upper limit is also stored as a number in optBltdrO, but only when the file
                ' existed and was read; the lower text is passed through Val, so "090" becomes
                ' "90".
                optBltdrO = Val(txtNormO.Text)
                txtNormU.Text = Val(txtNormU.Text)
            Else
                txtNormO.Text = 139
                txtNormU.Text = 85
                FileOpen(nfile, NormWertFile, OpenMode.Output)
                WriteLine(nfile, txtNormO.Text, txtNormU.Text)
                FileClose(nfile)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Datei normbtdrk.dat " & ex.Message, "Fehler", _
                     MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            FileClose(nfile)
            txtNormO.Text = 139
            txtNormU.Text = 85
            FileOpen(nfile, NormWertFile, OpenMode.Output)
            WriteLine(nfile, txtNormO.Text, txtNormU.Text)
            FileClose(nfile)
        End Try
    End Sub

    ''' <summary>
    ''' Keys.D0 to Keys.D9 are 48–57, the character codes of the digits, so only digits, backspace
    ''' and minus (45) are accepted; pasted text is not filtered here, which is why LostFocus checks
    ''' again.
    ''' </summary>
    Private Sub txtNormO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNormO.KeyPress
        Const BACK_SPACE As Integer = 8
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, BACK_SPACE, 45   '0 To 9, Rück-Taste, Minus
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Text that is not numeric is reset to 139 and not saved. Values from 120 to 159 inclusive are
    ''' saved; any other value is reset to 139 with a message. For example, 140 is saved and 165 is
    ''' reset.
    ''' </summary>
    Private Sub txtNormO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNormO.LostFocus
        If Not IsNumeric(txtNormO.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtNormO.Text = "139"
            Exit Sub
        End If

        If txtNormO.Text = "" Or txtNormO.Text = Nothing Then txtNormO.Text = "139"
        If Not IsNumeric(txtNormO.Text) Then txtNormO.Text = "139"
        If Val(txtNormO.Text) > 159 Or Val(txtNormO.Text) < 120 Then
            txtNormO.Text = "139"
            MessageBox.Show("Eingabe ungültiger Wert in Feld Normwert Blutdruck (oberer Wert)")
        Else
            SaveNormBltdrk()
        End If
    End Sub

    Private Sub txtNormU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNormU.KeyPress
        Const BACK_SPACE As Integer = 8
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, BACK_SPACE, 45   '0 To 9, Rück-Taste, Minus
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The lower limit accepts 85 to 99 inclusive. For example, 90 is saved, while 100 or 80 is
    ''' reset to 85 with a message and not saved.
    ''' </summary>
    Private Sub txtNormU_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNormU.LostFocus
        If Not IsNumeric(txtNormU.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtNormU.Text = "85"
            Exit Sub
        End If

        If txtNormU.Text = "" Or txtNormU.Text = Nothing Then txtNormU.Text = "85"
        If Not IsNumeric(txtNormU.Text) Then txtNormU.Text = "85"
        If Val(txtNormU.Text) < 85 Or Val(txtNormU.Text) > 99 Then
            txtNormU.Text = "85"
            MessageBox.Show("Eingabe ungültiger Wert in Feld Normwert Blutdruck (unterer Wert)")
        Else
            SaveNormBltdrk()
        End If
    End Sub

    ''' <summary>
    ''' Text that is not numeric is reset to "0" with a message. Any other text that differs from
    ''' "0" enables btnMedikamente; because the check compares text, "0,00" counts as different. The
    ''' text is then run through Format with the named format Standard.
    ''' </summary>
    Private Sub txtPreis_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPreis.LostFocus
        If Not IsNumeric(txtPreis.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtPreis.Text = "0"
            Exit Sub
        End If

        If txtPreis.Text = "" Or txtPreis.Text = Nothing Then txtPreis.Text = "0"
        If Not IsNumeric(txtPreis.Text) Then txtPreis.Text = "0"
        If txtPreis.Text <> "0" Then
            btnMedikamente.Enabled = True
            btnMedikamente.BackColor = Color.LightGreen
        End If

        txtPreis.Text = Format(txtPreis.Text, "Standard")
    End Sub

    ''' <summary>
    ''' Selecting all of the text on entry lets the first keystroke replace the old price.
    ''' </summary>
    Private Sub txtPreis_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPreis.GotFocus
        txtPreis.SelectionStart = 0
        txtPreis.SelectionLength = txtPreis.TextLength
    End Sub

    ''' <summary>
    ''' SuppressKeyPress keeps Enter out of the text box. Focus moves to the co-payment box if it is
    ''' enabled, and to btnMedikamente otherwise.
    ''' </summary>
    Private Sub txtPreis_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPreis.KeyDown
        If e.KeyCode = Keys.Enter Then     '13
            e.SuppressKeyPress = True
            If txtZuz.Enabled Then txtZuz.Focus() Else btnMedikamente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A point is turned into a comma. IndexOf(",") &lt; 1 means there is no comma yet, or there is
    ''' one only at position 0. In that case, an empty box or a fully selected one gets "0," and the
    ''' key is consumed; otherwise the comma is typed normally. For example, "" becomes "0,", "12"
    ''' becomes "12,", and a comma in "12,5" is blocked.
    ''' </summary>
    Private Sub txtPreis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPreis.KeyPress

        Const BACK_SPACE As Integer = 8
        With txtPreis
            Select Case Asc(e.KeyChar)
                Case 44, 46   ' Komma, Punkt
                    If e.KeyChar = "."c Then e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        If (.TextLength = 0) Or (.SelectionLength = .TextLength) Then
                            ' If text box is empty or the user selected everything in the box,
                            ' just add a zero in front of the decimal point.
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If

                ' Digits, backspace and minus pass through and enable btnMedikamente as soon as
                ' the price is edited.
                Case 48 To 57, BACK_SPACE, 45   '0 To 9, Rück-Taste, Minus
                    btnMedikamente.Enabled = True
                    btnMedikamente.BackColor = Color.LightGreen

                Case Else
                    e.Handled = True
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Checks the co-payment box like the price box, with "0,00" as the value used for text that is
    ''' not numeric; since that text differs from "0", it also enables btnMedikamente.
    ''' </summary>
    Private Sub txtZuz_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZuz.LostFocus
        If Not IsNumeric(txtZuz.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtZuz.Text = "0,00"
            Exit Sub
        End If

        If txtZuz.Text = "" Or txtZuz.Text = Nothing Then txtZuz.Text = "0,00"
        If Not IsNumeric(txtZuz.Text) Then txtZuz.Text = "0,00"
        If txtZuz.Text <> "0" Then
            btnMedikamente.Enabled = True
            btnMedikamente.BackColor = Color.LightGreen
        End If

        txtZuz.Text = Format(txtZuz.Text, "Standard")

    End Sub

    Private Sub txtZuz_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZuz.GotFocus
        txtZuz.SelectionStart = 0
        txtZuz.SelectionLength = txtZuz.TextLength
    End Sub

    ''' <summary>
    ''' Enter is swallowed and moves focus straight to btnMedikamente.
    ''' </summary>
    Private Sub txtZuz_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZuz.KeyDown
        If e.KeyCode = Keys.Enter Then     '13
            e.SuppressKeyPress = True
            btnMedikamente.Focus()
        End If
    End Sub

End Class
