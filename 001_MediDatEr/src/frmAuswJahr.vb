''' <summary>
''' Asks the user for a year and, when the shared flag AuswMonat is set at load, also a month. Load
''' shows or hides the month combo, and the OK handler only requires a month while that combo is
''' visible. On OK the year text goes to FilterJahr and the month number to AuswMo; on Cancel
''' FilterJahr is set empty. Key filtering admits digits only, and leaving the box resets anything
''' non-numeric to the current year.
''' </summary>
Public Class frmAuswJahr
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A month is required only when Load made the combo visible; otherwise AuswMo keeps its
        ' previous value.
        If cboMonat.Visible = True Then
            If cboMonat.Text = "" Then
                MessageBox.Show("Wählen Sie einen Monat aus!")
                Exit Sub
            Else
                ' SelectedIndex is zero-based, so the first entry gives 1.
                AuswMo = cboMonat.SelectedIndex + 1
            End If
        End If
        FilterJahr = txtJahr.Text
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        FilterJahr = "" '''kein gültiges Jahr
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub txtJahr_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtJahr.LostFocus
        Dim currJahr As String = DateTime.Now.Year.ToString

        ' IsNumeric returns False for an empty box as well, so empty and non-numeric text both end
        ' here and get the current year.
        If IsNumeric(txtJahr.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.  Beispiel:  2016 ")
            txtJahr.Text = currJahr
            Exit Sub
        End If

        If txtJahr.Text = "" Or txtJahr.Text = Nothing Then
            txtJahr.Text = currJahr
        End If
        If Not IsNumeric(txtJahr.Text) Then
            txtJahr.Text = currJahr
        End If

        Me.OK_Button.Enabled = True
        Me.OK_Button.BackColor = Color.Azure

    End Sub

    Private Sub txtJahr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtJahr.MouseClick
        ' Selecting the whole text lets a newly typed year replace the old one instead of being
        ' appended.
        txtJahr.SelectionStart = 0
        txtJahr.SelectionLength = txtJahr.TextLength
    End Sub

    Private Sub txtJahr_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtJahr.GotFocus
        txtJahr.SelectionStart = 0
        txtJahr.SelectionLength = txtJahr.TextLength
    End Sub
    Private Sub txtJahr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJahr.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops Enter from reaching the box, and moving focus runs the
            ' LostFocus check before OK is pressed.
            e.SuppressKeyPress = True
            Me.OK_Button.Focus()
        End If
    End Sub
    Private Sub txtJahr_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtJahr.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' nur numerisch keyPressEventArgs
                Me.OK_Button.Enabled = True
                Me.OK_Button.BackColor = Color.Azure
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub frmAuswJahr_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtJahr.Focus()
    End Sub

    Private Sub frmAuswJahr_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' This flag has to be set before the form loads, because visibility is decided only here.
        If AuswMonat = True Then
            Me.cboMonat.Visible = True
            Me.Label2.Visible = True
        Else
            Me.cboMonat.Visible = False
            Me.Label2.Visible = False
        End If
        Me.txtJahr.Focus()
    End Sub
End Class
