' Collects a name, a status choice, the txtKk and txtVersNr fields and up to five income amounts,
' keeps a gross total in lblBrutto, and on confirmation copies everything into the outer variables
' status, nam, kk, versnr, eink1 to eink5 and brutto before closing. Enter moves focus along a
' fixed chain: txtName, txtKk, txtVersNr, txtEink1 to txtEink5, then btnWeiter. The income boxes
' filter keystrokes, select their content on focus and reformat themselves when left, and each
' LostFocus recomputes the total from all five boxes. The Save flag, raised by typing in the name
' and the two other text fields, decides whether btnWeiter_Click offers to store the input.
' Without that flag the form closes without storing anything.
Imports System.Windows.Forms
Public Class frmEhepartner
    ''' <summary>
    ''' Set to True by keystrokes in txtName, txtKk and txtVersNr but not by the income boxes, so
    ''' changing only amounts leaves it False and btnWeiter closes without copying. It is reset to
    ''' False before the save question is shown.
    ''' </summary>
    Dim Save As Boolean = False

    Private Sub frmEhepartner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends to the text Label1 already has rather than replacing it; the second and third
        ' sentences are joined without a line break.
        Label1.Text = Label1.Text & "Geben Sie einen Namen und das Geburtsdatum ein." & vbCrLf
        Label1.Text = Label1.Text & "Zur Berechnung des Anspruchs auf Zuzahlung müssen Sie Ihr Einkommen eingeben."
        Label1.Text = Label1.Text & "Klicken Sie anschließend auf den Button  [Weiter]"
        ' The starting choice comes from status, which btnWeiter_Click writes back only when the
        ' user confirms saving.
        cboStatus.Text = status
    End Sub

    Private Sub txtVersNr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVersNr.KeyDown
        ' Suppressing the key press keeps the Enter character out of the box; every other key,
        ' including arrow keys, is counted as an edit.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink1.Focus()
        Else
            Save = True
        End If
    End Sub

    Private Sub txtKk_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKk.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtVersNr.Focus()
        Else
            Save = True
        End If
    End Sub

    Private Sub txtKk_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKk.KeyPress
        Save = True
    End Sub

    Private Sub txtKk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKk.TextChanged
        ' Static keeps the guard across calls. It stays raised while the handler writes .Text
        ' itself, because that write fires TextChanged again and would otherwise re-enter.
        Static fTitleCase As Boolean = False

        If fTitleCase Then
        Else
            With txtKk
                Dim Pos As Int32 = .SelectionStart
                ' Conversion runs only while the caret is at index 0 or 1, so mostly for the first
                ' character typed: "m" becomes "M", and the following "eier" stays as typed,
                ' giving "Meier". If an edit leaves the caret at 0 or 1 in a longer text, the
                ' whole text is converted, e.g. "van DYK" to "Van Dyk".
                If Pos > 1 Then Return
                fTitleCase = True
                .Text = StrConv(.Text, vbProperCase)
                ' Assigning .Text moves the caret to the start, so the saved position is restored.
                .SelectionStart = Pos
                fTitleCase = False
            End With
        End If

    End Sub

    'Einkommen
    Private Sub txtEink1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink2.Focus()
        End If
    End Sub

    Private Sub txtEink1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.GotFocus
        'Markiert die Zahl wenn der Focus auf den Textbox fällt
        txtEink1.SelectionStart = 0
        ' With everything selected, the first keystroke replaces the amount, and a decimal key
        ' takes the "0," path in KeyPress.
        txtEink1.SelectionLength = txtEink1.TextLength
    End Sub

    Private Sub txtEink1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink1.KeyPress
        With Me.txtEink1
            ' Codes 44 and 46 are comma and full stop. Both are turned into a comma, so either key
            ' yields the decimal separator.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    e.KeyChar = ","c
                    ' IndexOf gives -1 when no comma is present, so this branch runs unless a
                    ' comma sits at index 1 or later. In an empty or fully selected box the key
                    ' becomes "0," and the original key is dropped; otherwise the comma is
                    ' inserted at the caret. Example: "12" plus "." gives "12,"; "12,5" plus ","
                    ' goes to the Else branch and is rejected.
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                ' 48 to 57 are the digits, Keys.Back is backspace (8) and 45 is the minus sign,
                ' which is accepted at any position; every other character is discarded.
                Case 48 To 57, CInt(Keys.Back), 45
                    'zugelassen, übernehmen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtEink2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink2.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink3.Focus()
        End If
    End Sub

    Private Sub txtEink2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.GotFocus
        'Markiert die Zahl wenn der Focus auf den Textbox fällt
        txtEink2.SelectionStart = 0
        txtEink2.SelectionLength = txtEink2.TextLength
    End Sub

    ''' <summary>
    ''' Same filtering rules as txtEink1_KeyPress, applied to the second box.
    ''' </summary>
    Private Sub txtEink2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink2.KeyPress
        With Me.txtEink2
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, CInt(Keys.Back), 45
                    'zugelassen, übernehmen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtEink3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink3.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink4.Focus()
        End If
    End Sub

    Private Sub txtEink3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.GotFocus
        'Markiert die Zahl wenn der Focus auf den Textbox fällt
        txtEink3.SelectionStart = 0
        txtEink3.SelectionLength = txtEink3.TextLength
    End Sub

    ''' <summary>
    ''' Same filtering rules as txtEink1_KeyPress, applied to the third box.
    ''' </summary>
    Private Sub txtEink3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink3.KeyPress
        With Me.txtEink3
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, CInt(Keys.Back), 45
                    'zugelassen, übernehmen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtEink4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink4.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink5.Focus()
        End If
    End Sub

    Private Sub txtEink4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.GotFocus
        'Markiert die Zahl wenn der Focus auf den Textbox fällt
        txtEink4.SelectionStart = 0
        txtEink4.SelectionLength = txtEink4.TextLength
    End Sub

    ''' <summary>
    ''' Same filtering rules as txtEink1_KeyPress, applied to the fourth box.
    ''' </summary>
    Private Sub txtEink4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink4.KeyPress
        With Me.txtEink4
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, CInt(Keys.Back), 45
                    'zugelassen, übernehmen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtEink5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink5.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Moving focus to btnWeiter raises txtEink5_LostFocus, so the total is updated before
            ' the button can be clicked with Enter.
            btnWeiter.Focus()
        End If
    End Sub

    Private Sub txtEink5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.GotFocus
        'Markiert die Zahl wenn der Focus auf den Textbox fällt
        txtEink5.SelectionStart = 0
        txtEink5.SelectionLength = txtEink5.TextLength
    End Sub

    ''' <summary>
    ''' Same filtering rules as txtEink1_KeyPress, applied to the last box.
    ''' </summary>
    Private Sub txtEink5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink5.KeyPress
        With Me.txtEink5
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                Case 48 To 57, CInt(Keys.Back), 45
                    'zugelassen, übernehmen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtEink5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.LostFocus
        ' The total is taken from all five boxes on each LostFocus, so it stays current whichever
        ' box is left, e.g. 30000 + 1200 + 0 + 0 + 0 gives 31200. A box that is empty or holds
        ' only "-" counts as 0 here.
        lblBrutto.Text = CStr(Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text))
        ' The box is rewritten in "Standard" format (grouped thousands, two decimals, current
        ' culture). On later LostFocus events Betrag therefore reads this formatted text rather
        ' than the raw digits.
        txtEink5.Text = Format(Betrag(txtEink5.Text), "Standard")
        ' The label is formatted in a second step from its own text, the CStr of the sum written
        ' just above.
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
    End Sub

    Private Sub txtEink4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.LostFocus
        ' Same total as in txtEink5_LostFocus; only the box being left is reformatted.
        lblBrutto.Text = CStr(Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text))
        txtEink4.Text = Format(Betrag(txtEink4.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
    End Sub

    Private Sub txtEink3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.LostFocus
        lblBrutto.Text = CStr(Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text))
        txtEink3.Text = Format(Betrag(txtEink3.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
    End Sub

    Private Sub txtEink2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.LostFocus
        lblBrutto.Text = CStr(Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text))
        txtEink2.Text = Format(Betrag(txtEink2.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
    End Sub

    Private Sub txtEink1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.LostFocus
        lblBrutto.Text = CStr(Betrag(txtEink1.Text) + Betrag(txtEink2.Text) + Betrag(txtEink3.Text) + Betrag(txtEink4.Text) + Betrag(txtEink5.Text))
        txtEink1.Text = Format(Betrag(txtEink1.Text), "Standard")
        lblBrutto.Text = Format(lblBrutto.Text, "Standard")
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKk.Focus()
        Else
            Save = True
        End If
    End Sub

    Private Sub txtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        ' Characters from the set \ / < > * ? : ; , | are replaced by Nothing, the null character,
        ' instead of being marked as handled.
        If "\/<>*?:;,|".Contains(e.KeyChar) Then e.KeyChar = Nothing
        Save = True
        ' Enabled on any key press, even while the text is still empty; txtName_LostFocus and the
        ' check in btnWeiter_Click cover the empty case.
        btnWeiter.Enabled = True

    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus

        ' Evaluated again on leaving the box, so clearing the name and moving on disables
        ' btnWeiter.
        If txtName.Text <> "" Then
            btnWeiter.Enabled = True
        Else
            btnWeiter.Enabled = False
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Same caret-based proper casing as txtKk_TextChanged, with its own static guard.
        Static fTitleCase As Boolean = False

        If fTitleCase Then
        Else
            With txtName
                Dim Pos As Int32 = .SelectionStart
                If Pos > 1 Then Return
                fTitleCase = True
                .Text = StrConv(.Text, vbProperCase)
                .SelectionStart = Pos
                fTitleCase = False
            End With
        End If

    End Sub

    Private Sub btnWeiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWeiter.Click
        ' Checked again here because btnWeiter can be enabled while the name is empty; the form
        ' stays open and focus returns to the name.
        If txtName.Text = "" Then
            MessageBox.Show("Geben Sie einen Namen ein! ", "Person hinzufügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtName.Focus()
        Else
            If Save = True Then
                ' Cleared before the question, so the form closes either way and a No answer
                ' discards the input.
                Save = False
                If MessageBox.Show("Sollen die eingegebenen Daten von: " & txtName.Text & " gespeichert werden?", "Daten speichern", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' On Yes every field, including the formatted total, is copied as text into
                    ' the outer variables.
                    status = cboStatus.Text
                    nam = txtName.Text
                    kk = txtKk.Text
                    versnr = txtVersNr.Text
                    eink1 = txtEink1.Text
                    eink2 = txtEink2.Text
                    eink3 = txtEink3.Text
                    eink4 = txtEink4.Text
                    eink5 = txtEink5.Text
                    brutto = lblBrutto.Text
                    ' Close does not leave the method, so newBenutzer is still set afterwards, and
                    ' the Close below runs as well.
                    Me.Close()
                    newBenutzer = True
                End If
            End If
            ' Reached whenever a name is present: without pending edits, or after No, the form
            ' closes without copying anything.
            Me.Close()
        End If
    End Sub

    Private Function Betrag(ByVal s As String) As Double
        ' Any text that IsNumeric rejects, such as "1-2", also yields 0 instead of an error from
        ' CDbl.
        If IsNumeric(s) Then Return CDbl(s)
        Return 0
    End Function

End Class
