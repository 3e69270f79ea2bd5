' Dialog for editing two stored amounts, freibtrE and freibtrK. KeyPress filters on both text
' boxes admit only digits, minus, backspace and one decimal comma, and Enter steps from the
' txtFreiBetrEhep box to the txtFreiBetrKind box and then to OK. OK parses both entries, updates
' the shared fields, rewrites Freibetraege.dat under PfadKonten and closes the form. Cancel closes
' without storing anything.
Option Strict On
Option Explicit On
Imports System.IO.Directory
Imports System.IO.Path

Public Class frmFreibetraege
    Private Sub frmFreibetraege_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblHinweis.Text = "ACHTUNG ! " & vbCrLf & "Passen Sie die Freibeträge nur an," & vbCrLf & _
        "wenn der Gesetzgeber diese geändert hat!"

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim wertK, wertE As Double
        ' OrElse skips the second parse once the first fails; on any failure nothing is stored or
        ' written and the dialog stays open. Parsing follows the current culture's decimal
        ' separator.
        If Not Double.TryParse(txtFreiBetrKind.Text, wertK) OrElse Not Double.TryParse(txtFreiBetrEhep.Text, wertE) Then
            MessageBox.Show("Bitte gültige Freibeträge eingeben.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The shared fields are set before the write, so they keep the new values even if the file
        ' cannot be written.
        freibtrK = wertK
        freibtrE = wertE
        Dim DateiNummer As Integer
        ' PfadKonten is joined by plain concatenation, so it must already end with a path
        ' separator.
        Dim DateiName As String = PfadKonten & "Freibetraege.dat"
        DateiNummer = FreeFile()
        Try
            FileOpen(DateiNummer, DateiName, OpenMode.Output)
            ' Output mode recreates the file. The file holds one comma-delimited line with
            ' freibtrE first and freibtrK second, and any reader must take them in that order.
            WriteLine(DateiNummer, freibtrE, freibtrK)
            FileClose(DateiNummer)
        Catch ex As Exception
            FileClose(DateiNummer)
            MessageBox.Show("Fehler beim Schreiben der Datei " & DateiName & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Runs after both success and failure, so a write error still closes the dialog.
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub txtFreiBetrEhep_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFreiBetrEhep.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps the Enter keystroke out of the text box, where KeyPress would otherwise reject
            ' it.
            e.SuppressKeyPress = True
            txtFreiBetrKind.Focus()
        End If
        OK_Button.Enabled = True
    End Sub

    Private Sub txtFreiBetrEhep_GotFocus(sender As Object, e As EventArgs) Handles txtFreiBetrEhep.GotFocus
        ' Selecting all text on focus lets the first keystroke replace the value and triggers the
        ' whole-selection branch in KeyPress.
        txtFreiBetrEhep.SelectionStart = 0
        txtFreiBetrEhep.SelectionLength = txtFreiBetrEhep.TextLength
    End Sub

    Private Sub txtFreiBetrEhep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFreiBetrEhep.KeyPress
        With txtFreiBetrEhep
            Select Case Asc(e.KeyChar)
                ' Both comma (44) and period (46) act as the decimal comma.
                Case 44, 46
                    ' Accepted only while IndexOf returns -1 or 0. For example, "12" gives -1 and
                    ' is accepted, while "1,5" gives 1 and is rejected.
                    If .Text.IndexOf(",") < 1 Then
                        ' An empty or fully selected box becomes "0,", so pressing "." into an
                        ' empty box gives "0,".
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then
                                .Text = ""
                            End If
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            ' Otherwise a period is swapped for a comma and inserted at the caret.
                            e.KeyChar = ","c
                        End If
                        OK_Button.Enabled = True
                    Else
                        e.Handled = True
                    End If

                Case 48 To 57, 8, 45     'Ziffern 0-9, (Entf)Backspace(8) und Minuszeichen sind erlaubt
                    OK_Button.Enabled = True
                ' Every other character is dropped, including letters and spaces.
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub txtFreiBetrKind_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFreiBetrKind.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            OK_Button.Focus()
        End If
        OK_Button.Enabled = True
    End Sub

    Private Sub txtFreiBetrKind_GotFocus(sender As Object, e As EventArgs) Handles txtFreiBetrKind.GotFocus
        txtFreiBetrKind.SelectionStart = 0
        txtFreiBetrKind.SelectionLength = txtFreiBetrKind.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter as the txtFreiBetrEhep box.
    ''' </summary>
    Private Sub txtFreiBetrKind_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFreiBetrKind.KeyPress
        With txtFreiBetrKind
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then
                                .Text = ""
                            End If
                            .AppendText("0,")
                            e.Handled = True
                        Else
                            e.KeyChar = ","c
                        End If
                        OK_Button.Enabled = True
                    Else
                        e.Handled = True
                    End If

                Case 48 To 57, 8, 45     'Ziffern 0-9, (Entf)Backspace(8) und Minuszeichen sind erlaubt
                    OK_Button.Enabled = True
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

End Class
