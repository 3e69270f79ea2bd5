Imports System.IO

Public Class frmDialog

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblAlg.Text = "Bei Hartz IV ALG II Empfängern wird die Belastungsgrenze auf der Grundlage der Regelleistung des jeweiligen Jahres berechnet."
        lblAlg.Text += "Die Belastungsgrenze von 2% (chronisch Kranke 1%) bezieht sich auf das Jahreseinkommen eines Hartz 4 ALG II Empfängers und beträgt für 2016: 12 x 404,00 Euro= 4.848 Euro," & vbCrLf
        lblAlg.Text += "Daraus ergibt sich für 2016 eine Belastungsgrenze von 96,96 Euro bzw. für chronisch Kranke 48.48 Euro"
        ' NumericUpDown only accepts 1 or 2, so chronk picks the 1 % rate.
        If chronk = True Then
            txtProzent.Value = 1
        Else
            txtProzent.Value = 2
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dBruBer As Double
        Dim dMonat As Double

        If Double.TryParse(TextBox1.Text, dMonat) Then
            ' Double.TryParse reads the text in the current culture, so "404,00" only parses as
            ' 404 where the comma is the decimal separator.
            txtRegelsatz.Text = dMonat * 12 ' 12 Monate
            ' Math.Ceiling rounds up to whole euros, so 4848 at 2 % gives 96,96, then
            ' 97. A result of 0 leaves txtBrutto's previous text in place.
            dBruBer = Math.Ceiling(CDbl(txtRegelsatz.Text) / 100 * Val(txtProzent.Text))
            If dBruBer > 0 Then
                txtBrutto.Text = dBruBer
            End If
            txtBrutto.Text = Format(txtBrutto.Text, "Standard")
            txtRegelsatz.Text = Format(txtRegelsatz.Text, "Standard")
            btnOk.Focus()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing Enter avoids the beep; the next Enter then presses Button1.
            e.SuppressKeyPress = True
            Button1.Focus()
        End If

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress 'So kann ich direkt dem Textfeld alle Zeichen zuweisen! Wollen wir mal schauen
        With TextBox1
            Select Case Asc(e.KeyChar)
                Case Asc(","), Asc(".")                                          'Komma oder Punkt?
                    If .Text.IndexOf(",") < 1 Then 'Es darf nur eins geben! Erst Hochkommas, dann Komma oder umgekehrt
                        ' On empty or fully selected text, "0," is inserted in place of the typed
                        ' key.
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then    'Ohne Zahl vorher nun so: "0," einsetzen.
                            If .SelectionLength > 0 Then
                                .Text = "" ' Die Selectierten Zeichen löschen
                            End If
                            .AppendText("0,")
                            e.Handled = True ' Und Komma oder Punkt löschen
                        Else
                            e.KeyChar = ","c
                        End If
                    Else : e.Handled = True
                    End If
                ' Digits, backspace and minus reach the box unchanged; every other key is dropped.
                Case Asc("0") To Asc("9"), Asc(vbBack), Asc("-")
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Without a prior calculation this passes on the label's initial "4.848,00".
        algII = CDbl(txtRegelsatz.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnHilfeAlg2_Click(sender As Object, e As EventArgs) Handles btnHilfeAlg2.Click
        ' If the help file is missing, nothing happens.
        If File.Exists(My.Application.Info.DirectoryPath & "\Hilfe\alg2.htm") Then
            Call New ModulBildAnzeigen().StartEx(My.Application.Info.DirectoryPath & "\Hilfe\alg2.htm")
        End If

    End Sub

End Class
