' Handles keyboard entry, focus and saving for the income, health-insurer and bank fields, and
' restyles the print grid's fonts. Each of the five income boxes accepts only digits, backspace,
' minus and one decimal comma, and flags unsaved changes. On leaving a box, the code adds up all
' five into lblBrutto, writes that sum into column 6 of the current tabPersonen row, and totals
' column 6 over all data rows into lblBruttoGes. Typing in the insurer or bank fields enables
' their save button, and the shared Timer1 flashes whichever button btnBlink selects. SaveBank
' rewrites Bank.dat under PfadBenutzer, and the font list and size selector share f and sf to
' restyle tabDrucken.
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports C1.Win.C1FlexGrid

Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

#Region "Deklaration"
    '************* Deklaration

#End Region '************** Deklarationen
#Region "Häküchen"
    '**************** Häkchen
    Private Sub txtEink1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink1.KeyPress
        ' Keystroke filter for the first income field; the handlers for fields 2 to 5 repeat it
        ' with only the textbox changed. Digits, backspace (8) and minus (45) pass through and
        ' also mark the person data as changed, while any key not listed is swallowed. A comma or
        ' full stop alone does not set SavePersonen or edBrutto.
        With txtEink1
            Select Case Asc(e.KeyChar)
                ' Comma or full stop becomes "0," only in an empty or fully selected field, and
                ' e.Handled keeps the typed key from being added as well. Otherwise the key goes
                ' through as a comma, unless a comma already sits past the first position.
                Case 44, 46  '.,
                    ' Worked cases: "12" plus "." has IndexOf -1, takes the Else branch below and
                    ' inserts ","; "12,5" plus "," has IndexOf 2 and is swallowed.
                    If .Text.IndexOf(",") < 1 Then
                        ' Because GotFocus selects the whole text, a separator typed as the first
                        ' key after entering the field always lands here and yields "0,".
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            ' AppendText adds after the existing text rather than replacing a
                            ' selection, so the selected text has to be cleared first.
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            ' Swapping the character lets the textbox insert a comma at the caret
                            ' in place of the typed full stop, so the field only ever holds commas
                            ' as separators.
                            e.KeyChar = ","c
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, 8, 45
                    ' A digit, backspace or minus re-enables the member button and colours it
                    ' light green.
                    btnMitglieder.Enabled = True
                    btnMitglieder.BackColor = System.Drawing.Color.LightGreen
                    SavePersonen = True
                    edBrutto = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Double.TryParse here uses the current culture and its default styles, which allow thousands
    ''' separators, so text already reformatted with "Standard" parses back to the same value. Text
    ''' that cannot be parsed leaves d at 0.
    ''' </summary>
    Private Function Betrag(ByVal s As String) As Double
        Dim d As Double
        Double.TryParse(s, d)
        Return d
    End Function
    Private Sub txtEink1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.LostFocus

        ' The sum reads all five raw texts before any of them is reformatted. Betrag reads each
        ' with the current culture and counts a text it cannot parse, such as an empty one, as 0.
        lblBrutto.Text = Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text)

        ' The field is reformatted only after the sum has been taken. For example, 1234.5 becomes
        ' "1.234,50" under a culture that uses a comma for decimals.
        txtEink1.Text = Format(Betrag(txtEink1.Text), "Standard")
        ' The sum was assigned unformatted from the Double above; this rewrites it with group
        ' separators and two decimals.
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        ' The value lands in whichever tabPersonen row is selected when focus leaves the field.
        ' The following line then adds up column 6 from row 1 to the last row, skipping header row
        ' 0, and it leaves lblBruttoGes unchanged when the grid holds only the header.
        tabPersonen.SetData(tabPersonen.Row, 6, lblBrutto.Text)

        'Addition und Ausgabe
        If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
    End Sub
    ''' <summary>
    ''' Enter moves on through the chain 2 → 3 → 4 → 5 → btnMitglieder; SuppressKeyPress keeps the
    ''' Enter key from reaching KeyPress and the textbox.
    ''' </summary>
    Private Sub txtEink2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink2.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink3.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Selecting everything on focus means typing replaces the old value instead of appending to
    ''' the formatted text.
    ''' </summary>
    Private Sub txtEink2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.GotFocus
        txtEink2.SelectionStart = 0
        txtEink2.SelectionLength = txtEink2.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the second income field.
    ''' </summary>
    Private Sub txtEink2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink2.KeyPress
        With txtEink2
            Select Case Asc(e.KeyChar)
                Case 44, 46  '.,
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            e.KeyChar = ","c
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, 8, 45
                    btnMitglieder.Enabled = True
                    btnMitglieder.BackColor = System.Drawing.Color.LightGreen
                    SavePersonen = True
                    edBrutto = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Every income field's LostFocus sums the same five boxes, so lblBrutto stays correct
    ''' whichever field was left last.
    ''' </summary>
    Private Sub txtEink2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.LostFocus

        lblBrutto.Text = Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text)

        ' Only the field being left is reformatted; the other boxes keep their current text.
        txtEink2.Text = Format(Betrag(txtEink2.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        tabPersonen.SetData(tabPersonen.Row, 6, lblBrutto.Text)

        'Addition und Ausgabe
        If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
    End Sub
    ''' <summary>
    ''' Enter continues to the fourth income field.
    ''' </summary>
    Private Sub txtEink3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink3.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink4.Focus()
        End If
    End Sub
    Private Sub txtEink3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.GotFocus
        txtEink3.SelectionStart = 0
        txtEink3.SelectionLength = txtEink3.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the third income field.
    ''' </summary>
    Private Sub txtEink3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink3.KeyPress
        With txtEink3
            Select Case Asc(e.KeyChar)
                Case 44, 46  '.,
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            e.KeyChar = ","c
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, 8, 45
                    btnMitglieder.Enabled = True
                    btnMitglieder.BackColor = System.Drawing.Color.LightGreen
                    SavePersonen = True
                    edBrutto = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same recompute and grid write as txtEink1_LostFocus.
    ''' </summary>
    Private Sub txtEink3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.LostFocus

        lblBrutto.Text = Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text)

        txtEink3.Text = Format(Betrag(txtEink3.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        tabPersonen.SetData(tabPersonen.Row, 6, lblBrutto.Text)

        'Addition und Ausgabe
        If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
    End Sub
    ''' <summary>
    ''' Enter continues to the fifth income field.
    ''' </summary>
    Private Sub txtEink4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink4.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink5.Focus()
        End If
    End Sub
    Private Sub txtEink4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.GotFocus
        txtEink4.SelectionStart = 0
        txtEink4.SelectionLength = txtEink4.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the fourth income field.
    ''' </summary>
    Private Sub txtEink4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink4.KeyPress
        With txtEink4
            Select Case Asc(e.KeyChar)
                Case 44, 46  '.,
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            e.KeyChar = ","c
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, 8, 45
                    btnMitglieder.Enabled = True
                    btnMitglieder.BackColor = System.Drawing.Color.LightGreen
                    SavePersonen = True
                    edBrutto = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same recompute and grid write as txtEink1_LostFocus.
    ''' </summary>
    Private Sub txtEink4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.LostFocus
        lblBrutto.Text = Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text)

        txtEink4.Text = Format(Betrag(txtEink4.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        tabPersonen.SetData(tabPersonen.Row, 6, lblBrutto.Text)

        'Addition und Ausgabe
        If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
    End Sub
    ''' <summary>
    ''' Enter on the last income field moves focus to btnMitglieder.
    ''' </summary>
    Private Sub txtEink5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink5.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnMitglieder.Focus()
        End If
    End Sub
    Private Sub txtEink5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.GotFocus
        txtEink5.SelectionStart = 0
        txtEink5.SelectionLength = txtEink5.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the fifth income field.
    ''' </summary>
    Private Sub txtEink5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink5.KeyPress
        With txtEink5
            Select Case Asc(e.KeyChar)
                Case 44, 46  '.,
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            e.KeyChar = ","c
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, 8, 45
                    btnMitglieder.Enabled = True
                    btnMitglieder.BackColor = System.Drawing.Color.LightGreen
                    SavePersonen = True
                    edBrutto = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same recompute and grid write as txtEink1_LostFocus.
    ''' </summary>
    Private Sub txtEink5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.LostFocus
        lblBrutto.Text = Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text)

        txtEink5.Text = Format(Betrag(txtEink5.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        tabPersonen.SetData(tabPersonen.Row, 6, lblBrutto.Text)

        'Addition und Ausgabe
        If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None)
    End Sub
    ''' <summary>
    ''' The insurer and bank fields select all their text on focus, like the income fields.
    ''' </summary>
    Private Sub txtKrankenkasse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKrankenkasse.GotFocus
        txtKrankenkasse.SelectionStart = 0
        txtKrankenkasse.SelectionLength = txtKrankenkasse.TextLength
    End Sub
    ''' <summary>
    ''' Insurer fields chain on Enter in this order: name → street → town → bank name.
    ''' </summary>
    Private Sub txtKrankenkasse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKrankenkasse.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKkStr.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke enables btnSave and points the shared timer at it (btnBlink = 1). The timer
    ''' is only started while the button shows its resting WhiteSmoke colour. Enter never arrives
    ''' here because KeyDown suppresses it.
    ''' </summary>
    Private Sub txtKrankenkasse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKrankenkasse.KeyPress
        btnSave.Enabled = True
        btnBlink = 1
        If btnSave.BackColor = Color.WhiteSmoke Then BlinkenButton()
        SavePersonen = True
    End Sub
    Private Sub txtKkStr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKkStr.GotFocus
        txtKkStr.SelectionStart = 0
        txtKkStr.SelectionLength = txtKkStr.TextLength
    End Sub
    Private Sub txtKkStr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKkStr.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKkOrt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same change marking as txtKrankenkasse_KeyPress, for the street field.
    ''' </summary>
    Private Sub txtKkStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKkStr.KeyPress
        btnSave.Enabled = True
        btnBlink = 1
        If btnSave.BackColor = Color.WhiteSmoke Then BlinkenButton()
        SavePersonen = True
    End Sub
    Private Sub txtKkOrt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKkOrt.GotFocus
        txtKkOrt.SelectionStart = 0
        txtKkOrt.SelectionLength = txtKkOrt.TextLength
    End Sub
    Private Sub txtKkOrt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKkOrt.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBankname.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same change marking as txtKrankenkasse_KeyPress, for the town field.
    ''' </summary>
    Private Sub txtKkOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKkOrt.KeyPress
        btnSave.Enabled = True
        btnBlink = 1
        If btnSave.BackColor = Color.WhiteSmoke Then BlinkenButton()
        SavePersonen = True
    End Sub
    Private Sub txtBankname_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankname.GotFocus
        txtBankname.SelectionStart = 0
        txtBankname.SelectionLength = txtBankname.TextLength
    End Sub
    Private Sub txtBankname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankname.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtIban.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Bank fields switch the timer to btnSaveBank (btnBlink = 2) and do not set SavePersonen,
    ''' because bank data goes to its own file through SaveBank.
    ''' </summary>
    Private Sub txtBankname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBankname.KeyPress
        btnSaveBank.Enabled = True
        btnBlink = 2
        If btnSaveBank.BackColor = Color.WhiteSmoke Then BlinkenButton()
    End Sub
    ''' <summary>
    ''' Each tick swaps the selected button between WhiteSmoke and LightGreen. A btnBlink value
    ''' other than 1 or 2 makes the tick do nothing, and the button not selected keeps the colour it
    ''' last had.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If btnBlink = 1 Then
            If btnSave.BackColor = Color.WhiteSmoke Then
                btnSave.BackColor = Color.LightGreen
            Else
                btnSave.BackColor = Color.WhiteSmoke
            End If
        ElseIf btnBlink = 2 Then
            If btnSaveBank.BackColor = Color.WhiteSmoke Then
                btnSaveBank.BackColor = Color.LightGreen
            Else
                btnSaveBank.BackColor = Color.WhiteSmoke
            End If
        End If
    End Sub
    ''' <summary>
    ''' One timer serves both save buttons; btnSaveBank_Click stops it again.
    ''' </summary>
    Private Sub BlinkenButton()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub txtIban_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIban.GotFocus
        txtIban.SelectionStart = 0
        txtIban.SelectionLength = txtIban.TextLength
    End Sub
    Private Sub txtIban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBic.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same change marking as txtBankname_KeyPress, for the IBAN field.
    ''' </summary>
    Private Sub txtIban_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIban.KeyPress
        btnSaveBank.Enabled = True
        btnBlink = 2
        If btnSaveBank.BackColor = Color.WhiteSmoke Then BlinkenButton()
    End Sub
    Private Sub txtBic_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBic.GotFocus
        txtBic.SelectionStart = 0
        txtBic.SelectionLength = txtBic.TextLength
    End Sub
    Private Sub txtBic_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBic.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBankOrt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same change marking as txtBankname_KeyPress, for the BIC field.
    ''' </summary>
    Private Sub txtBic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBic.KeyPress
        btnSaveBank.Enabled = True
        btnBlink = 2
        If btnSaveBank.BackColor = Color.WhiteSmoke Then BlinkenButton()
    End Sub
    Private Sub txtBankOrt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankOrt.GotFocus
        txtBankOrt.SelectionStart = 0
        txtBankOrt.SelectionLength = txtBankOrt.TextLength
    End Sub
    ''' <summary>
    ''' Same change marking as txtBankname_KeyPress, for the bank town field.
    ''' </summary>
    Private Sub txtBankOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBankOrt.KeyPress
        btnSaveBank.Enabled = True
        btnBlink = 2
        If btnSaveBank.BackColor = Color.WhiteSmoke Then BlinkenButton()
    End Sub
    ''' <summary>
    ''' Copies the four bank textboxes into the shared fields bnknam, iban, bic and bnkort, then
    ''' writes them as Bank.dat in the user folder.
    ''' </summary>
    Private Sub SaveBank()
        Dim MyFile As String = ""
        Dim Ok As Integer

        bnknam = txtBankname.Text
        iban = txtIban.Text
        bic = txtBic.Text
        bnkort = txtBankOrt.Text

        ' The name is joined by plain concatenation, so PfadBenutzer has to end with a path
        ' separator.
        MyFile = PfadBenutzer & "Bank.dat"

        'Datei löschen, falls vorhanden

        Try

            ' Any error while deleting is swallowed; if the file still cannot be written, the
            ' write block below reports it.
            If My.Computer.FileSystem.FileExists(MyFile) Then
                Kill(MyFile)
            End If

        Catch ex As Exception

        End Try

        ' FreeFile supplies an unused file number for the VB file functions FileOpen, WriteLine
        ' and FileClose.
        Ok = FreeFile()

        Try
            FileOpen(Ok, MyFile, OpenMode.Output)

            ' WriteLine puts all four values on one comma-separated line with the strings quoted,
            ' so they can be read back in this same order.
            WriteLine(Ok, bnknam, iban, bic, bnkort)

            FileClose(Ok)

        Catch ex As Exception
            ' Closes the file number after a failed write, and the message shows the path followed
            ' by the exception text.
            FileClose(Ok)
            MessageBox.Show("Fehler beim Schreiben der Datei " & MyFile & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' After saving, the timer is stopped entirely, which also halts any flashing of btnSave, and
    ''' the bank button returns to disabled WhiteSmoke.
    ''' </summary>
    Private Sub btnSaveBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBank.Click
        SaveBank()
        Timer1.Stop()
        Timer1.Enabled = False
        btnSaveBank.Enabled = False
        btnSaveBank.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Copies the insurer fields into kk, kkort and kkstr before SaveBenutzer runs; this handler
    ''' itself neither stops the timer nor resets the button.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'hier kk, kkor und kkstr

        kk = txtKrankenkasse.Text
        kkort = txtKkOrt.Text
        kkstr = txtKkStr.Text

        SaveBenutzer()

    End Sub
    Private Sub tlbFreiBetrAnp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbFreiBetrAnp.Click

        ' The dialog is modal, so freibtrE and freibtrK are read only after it closes.
        frmFreibetraege.ShowDialog()
        ' The comparison relies on VB's implicit conversion between the value and the label text,
        ' and the label is rewritten only when the two differ.
        If freibtrE <> lblFreiBetrEhe.Text Then
            lblFreiBetrEhe.Text = freibtrE.ToString
        End If
        If freibtrK <> lblFreibetrKind.Text Then
            lblFreibetrKind.Text = freibtrK.ToString
        End If

    End Sub
    Private Sub HilfeZuALGIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlg2.Click
        ' If the help page is absent nothing happens; otherwise it opens in the system's viewer
        ' for .htm (ModulBildAnzeigen).
        If File.Exists(My.Application.Info.DirectoryPath & "\Hilfe\alg2.htm") Then
            Call New ModulBildAnzeigen().StartEx(My.Application.Info.DirectoryPath & "\Hilfe\alg2.htm")
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the click leaves the box checked, and cancelling the dialog leaves every
    ''' field unchanged.
    ''' </summary>
    Private Sub chkSozialhilfe_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSozialhilfe.MouseClick
        If chkSozialhilfe.Checked = True Then
            Dim fdlg As New frmDialog
            fdlg.ShowDialog()
            If fdlg.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' The algII value becomes the only income. lblBrutto and lblBruttoGes are set to it
            ' directly rather than through the LostFocus sum and formatting.
            txtEink1.Text = algII
            txtEink2.Text = "0"
            txtEink3.Text = "0"
            txtEink4.Text = "0"
            txtEink5.Text = "0"
            lblBrutto.Text = algII
            lblBruttoGes.Text = algII
            chkEhePart.Checked = False
            lblKinder.Value = 0
            ' The member handler is called with Nothing for both sender and e, so it must not
            ' depend on them.
            btnMitglieder_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked font name in the shared f and applies it at the current size sf to
    ''' columns 0–4 of every data row of tabDrucken. Header row 0 is skipped, and a click that
    ''' selects nothing changes nothing.
    ''' </summary>
    Private Sub ListBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox2.MouseClick

        Dim i, c As Int32
        c = 0

        I = 0
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        f = ListBox2.Items(ListBox2.SelectedIndex)
        'Größe anpassen
        Dim CR As CellRange
        With tabDrucken
            For i = 1 To .Rows.Count - 1
                c = 0
                While c <= 4
                    CR = .GetCellRange(i, c)

                    ' StyleNew returns the cell range's own style, creating it if needed, so the
                    ' font changes only these cells and leaves the grid-wide styles alone.
                    With CR.StyleNew
                        .Font = New Font(f, sf, FontStyle.Regular)
                    End With
                    c += 1
                End While
            Next
        End With

    End Sub

    Private Sub chkFontSize_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkFontSize.MouseClick

        ' List positions 0–3 map to 8–11 points; any other index leaves sf as it was.
        Select Case chkFontSize.SelectedIndex
            Case 0
                sf = 8
            Case 1
                sf = 9
            Case 2
                sf = 10
            Case 3
                sf = 11
        End Select
        Dim r, c As Int32
        c = 0
        r = 0
        ' Only the 11-point size gets taller rows (20 instead of 18), again leaving header row 0
        ' alone.
        If sf = 11 Then
            For r = 1 To tabDrucken.Rows.Count - 1
                tabDrucken.Rows(r).Height = 20
            Next
        Else
            For r = 1 To tabDrucken.Rows.Count - 1
                tabDrucken.Rows(r).Height = 18
            Next
        End If

        'Größe anpassen
        Dim CR As CellRange
        ' Reapplies the current font name f at the new size, using the same cell-by-cell styling
        ' as ListBox2_MouseClick.
        With tabDrucken
            For r = 1 To tabDrucken.Rows.Count - 1
                c = 0
                While c <= 4
                    CR = .GetCellRange(r, c)

                    With CR.StyleNew
                        .Font = New Font(f, sf, FontStyle.Regular)
                    End With
                    c += 1
                End While
            Next
        End With
    End Sub
#End Region
End Class
