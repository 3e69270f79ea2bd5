' Collects a new user's name, sender and insurer addresses, bank data, social-status checkboxes
' and up to five income amounts, then stores them when the user confirms with Weiter. Keystrokes
' in the text fields set the form-level Save flag, and btnWeiter_Click asks about saving only when
' that flag is set. A Yes answer runs SaveNewBenutzer, which checks the name against existing .vrz
' files, writes the account file, creates the user's folder and fills the shared GlobalModGiro
' fields. It then calls GlobalModGiro.SaveBenutzer, SaveBank and SaveTabPersonen in that order;
' the last two build their file paths from the PfadBenutzer it has just set. The income boxes
' accept only digits, minus, backspace and one decimal comma, and each LostFocus re-sums them into
' lblBrutto.
Option Explicit On
Imports System.IO
Imports System.Text


Public Class frmAnlegen
    ''' <summary>
    ''' Holds 0 or 1 and flips on each timer tick, so it records which of the two colors the Weiter
    ''' button showed last.
    ''' </summary>
    Dim Temp As Short
    Dim newKonto As Boolean = False
    ''' <summary>
    ''' Set by most key events in the text fields and by an accepted frmDialog. btnWeiter_Click
    ''' reads it, and every save path clears it.
    ''' </summary>
    Dim Save As Boolean = False

    Private Sub frmAnlegen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends to whatever text Label1 already holds from the designer, so the instructions
        ' follow that text.
        Label1.Text = Label1.Text & "Geben Sie im Feld  [Vor- und Nachname]  einen Benutzernamen ein." & vbCrLf & _
            "Geben Sie Ihren Absender und die Anschrift der Krankenkasse ein." & vbCrLf
        Label1.Text = Label1.Text & "Zur Berechnung des Anspruchs auf Zuzahlung müssen Sie Ihr Einkommen eingeben."
        Label1.Text = Label1.Text & "Klicken Sie anschließend auf den Button  [Weiter]"
        chkSozial.Text = "Sind Sie ALG II - Empfänger ?"
        chkSozial.Text = chkSozial.Text & vbCrLf & "Empfänger von Kriegsopferfürsorge ?"
        chkSozial.Text = chkSozial.Text & vbCrLf & "Empfänger von Zuwendungen nach dem Bundesversorgungsgesetz ?"
        chkSozial.Text = chkSozial.Text & vbCrLf & "Leben Sie in einem Heim und die Kosten werden von der Sozialhilfe getragen?"
        ' The name field gets focus first because Weiter is enabled only once the name box holds
        ' text.
        txtName.Enabled = True : txtName.Focus()
    End Sub
    ''' <summary>
    ''' Rewrites Bank.dat in the user's folder from the four GlobalModGiro bank fields. It relies on
    ''' SaveNewBenutzer having already set PfadBenutzer with a trailing backslash.
    ''' </summary>
    Private Sub SaveBank()
        Dim DATEINAME As String = ""
        Dim i As Integer
        Save = False
        DATEINAME = GlobalModGiro.PfadBenutzer & "Bank.dat"
        Try
            ' The old file is deleted first. If the deletion throws, the message is shown and the
            ' method still goes on to write the new file.
            If My.Computer.FileSystem.FileExists(DATEINAME) = True Then
                Kill(DATEINAME)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim speichern Bankdaten Benutzer  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' neu anlegen
        i = FreeFile()
        Try
            'Datei zum Schreiben aufmachen
            FileOpen(i, DATEINAME, OpenMode.Output)
            ' WriteLine puts all four values on one line, comma separated with the strings quoted,
            ' in the order bank name, IBAN, BIC, bank town.
            WriteLine(i, GlobalModGiro.bnknam, GlobalModGiro.iban, GlobalModGiro.bic, GlobalModGiro.bnkort)
            FileClose(i)

        Catch ex As Exception
            'Aufruf bei Fehler
            FileClose(i)
            MessageBox.Show("Fehler beim Schreiben der Datei " & DATEINAME & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the name, writes the account file, creates the user folder, copies every form
    ''' field into GlobalModGiro and then writes the three data files. On success it closes the
    ''' form.
    ''' </summary>
    Private Sub SaveNewBenutzer()
        ' Stops the blinking that txtName_KeyPress started on the Weiter button.
        Timer1.Stop() : Timer1.Enabled = False
        Dim DATEINAME As String = ""
        Dim i As Integer
        Save = False
        ' An empty name returns before any file is written; Save has already been cleared just
        ' above.
        If txtName.Text = "" Then
            MessageBox.Show("Geben Sie einen Namen ein! ", "Benutzer anlegen", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtName.Focus() : Exit Sub
        End If
        GlobalModGiro.KontoName = txtName.Text

        ' The account file is PfadKonten plus the name plus ".vrz". For example, the name "Muster"
        ' gives PfadKonten & "Muster.vrz". The file's existence marks the name as taken.
        DATEINAME = GlobalModGiro.PfadKonten & GlobalModGiro.KontoName & ".vrz"
        Try
            ' A duplicate name shows the message and returns without touching the existing user's
            ' files.
            If My.Computer.FileSystem.FileExists(DATEINAME) = True Then
                MessageBox.Show("Ein Benutzer mit dem Namen " & vbCrLf & GlobalModGiro.KontoName & vbCrLf & _
                                 "existiert bereits!" & vbCrLf & "Ändern Sie den Namen " & _
                                 "oder löschen Sie zuerst den vorhandenen Benutzer", "Benutzer anlegen", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Anlage Benutzer  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' Benutzer anlegen , nur Namen abspeichern
        i = FreeFile()
        ' Only the name goes into the account file. Everything else is stored in the user's folder
        ' created below.
        Try
            'Datei zum Schreiben anlegen
            FileOpen(i, DATEINAME, OpenMode.Output)
            WriteLine(i, GlobalModGiro.KontoName)
            FileClose(i)

        Catch ex As Exception
            'Aufruf bei Fehler
            FileClose(i)
            MessageBox.Show("Fehler beim Schreiben der Datei " & GlobalModGiro.PfadDatenBenutzer & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Benutzer Verzeichnis anlegen
        GlobalModGiro.PfadBenutzer = GlobalModGiro.PfadKonten & GlobalModGiro.KontoName
        ' The user folder carries the same name as the account file, without the extension, under
        ' PfadKonten.
        If IO.Directory.Exists(GlobalModGiro.PfadBenutzer) = False Then
            IO.Directory.CreateDirectory(GlobalModGiro.PfadBenutzer)
        End If
        ' Verzeichnispfad  speichern
        If GlobalModGiro.PfadBenutzer.EndsWith("\") = False Then
            ' The trailing backslash is required because the DatenBenutzer path, SaveBank and
            ' SaveTabPersonen all append file names directly to PfadBenutzer.
            GlobalModGiro.PfadBenutzer = GlobalModGiro.PfadBenutzer & "\"
        End If
        ' Datei Benutzersettings
        GlobalModGiro.PfadDatenBenutzer = GlobalModGiro.PfadBenutzer & "DatenBenutzer.vrz"
        ' Copies the form into the shared GlobalModGiro fields for SaveBenutzer. The income values
        ' are taken as the formatted text shown in the boxes.
        GlobalModGiro.nam = txtName.Text
        GlobalModGiro.stra = txtStr.Text : GlobalModGiro.ort = txtOrt.Text : GlobalModGiro.tel = txtTel.Text
        GlobalModGiro.kk = txtKk.Text : GlobalModGiro.kkstr = txtKkStr.Text : GlobalModGiro.kkort = txtKkOrt.Text
        GlobalModGiro.sozial = chkSozial.Checked
        GlobalModGiro.chronk = chkChronKrank.Checked
        GlobalModGiro.ehep = chkEhep.Checked
        ' The NumericUpDown-style value is narrowed to Short for the shared field.
        GlobalModGiro.kind = CType(lstKinder.Value, Short)
        ' algII is filled only through frmDialog via chkSozial; any non-numeric content is
        ' replaced by 0 here.
        If IsNumeric(GlobalModGiro.algII) = False Then GlobalModGiro.algII = 0
        GlobalModGiro.versnr = txtVersNr.Text
        ' Every new user gets the status "Mitglied", the same value SaveTabPersonen writes into
        ' column 1 of the grid.
        GlobalModGiro.status = "Mitglied"
        GlobalModGiro.bnknam = txtBank.Text : GlobalModGiro.iban = txtIban.Text
        GlobalModGiro.bic = txtBic.Text : GlobalModGiro.bnkort = txtBankOrt.Text
        GlobalModGiro.eink1 = txtEink1.Text : GlobalModGiro.eink2 = txtEink2.Text
        GlobalModGiro.eink3 = txtEink3.Text : GlobalModGiro.eink4 = txtEink4.Text
        GlobalModGiro.eink5 = txtEink5.Text : GlobalModGiro.brutto = lblBrutto.Text
        ' SaveBank and SaveTabPersonen must run after PfadBenutzer is set above, because both
        ' build their file paths from it.
        GlobalModGiro.SaveBenutzer()
        SaveBank() : SaveTabPersonen() : Save = False
        ' This line is also reached after a failed write of the account file, because that Catch
        ' shows a message but does not exit.
        Me.Close()
    End Sub

    Private Sub btnAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbruch.Click
        ' Sets GlobalModGiro.Beenden and closes without writing any file.
        GlobalModGiro.Beenden = True : Me.Close()
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        ' Enter moves focus along a fixed chain: name, street, town, phone, insurer, insurance
        ' number, insurer street, insurer town, bank, IBAN, BIC, bank town, income 1 to 5, Weiter.
        ' SuppressKeyPress keeps the Enter out of the text.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtStr.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        ' Characters that Windows forbids in file names are replaced, since the name becomes both
        ' a .vrz file name and a folder name.
        If "\/<>*?:;,|".Contains(e.KeyChar) Then e.KeyChar = ""
        Save = True
        ' The first typed character starts the timer that blinks Weiter and enables the button.
        Timer1.Start() : btnWeiter.Enabled = True
    End Sub
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        ' On leaving the box, Weiter is enabled only if a name is present, so clearing the name
        ' disables it again.
        If txtName.Text <> "" Then btnWeiter.Enabled = True Else btnWeiter.Enabled = False
    End Sub
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Busy blocks re-entry, because assigning .Text inside this handler raises TextChanged
        ' again.
        Static Busy As Boolean = False
        Dim Position As Integer
        If Busy Then Exit Sub
        With txtName
            Position = .SelectionStart
            ' ProperCase is applied only while the caret is at position 0 or 1, that is, after the
            ' first character or after the text is cleared. Typing "m" gives caret 1 and "M"; the
            ' next key moves the caret to 2, so the rest stays as typed.
            If Position > 1 Then Exit Sub
            Busy = True
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            ' Assigning Text resets the caret, so the saved position is restored to let typing
            ' continue in place.
            .SelectionStart = Position
            Busy = False
        End With
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick swaps PaleGreen and WhiteSmoke, so Weiter blinks until the timer is stopped.
        If Temp = 0 Then
            btnWeiter.BackColor = Color.PaleGreen
            Temp = 1
        ElseIf Temp = 1 Then
            btnWeiter.BackColor = Color.WhiteSmoke
            Temp = 0
        End If
    End Sub
    Private Sub chkSozial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSozial.Click
        ' Acts only when the click leaves the box checked; unchecking changes nothing and does not
        ' show the hidden controls again.
        If chkSozial.Checked = True Then
            ' The chronic-illness state is copied into GlobalModGiro before the dialog opens.
            GlobalModGiro.chronk = chkChronKrank.Checked
            Dim dlg As New frmDialog()
            dlg.ShowDialog()
            ' On Cancel the checkbox stays checked, but no income is copied and nothing is hidden.
            If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' The amount goes into the first income box as plain text. lblBrutto is not recomputed
            ' until an income box loses focus.
            Save = True : txtEink1.Text = CStr(GlobalModGiro.algII)
            ' Spouse and child inputs are reset and hidden, so the values saved later are False
            ' and 0.
            chkEhep.Checked = False : chkEhep.Visible = False
            lstKinder.Value = 0 : lstKinder.Visible = False
        End If
    End Sub
    ' Keypress Eingabe
    Private Sub txtStr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStr.KeyDown
        ' Street leads to town, the next step of the Enter chain.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtOrt.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStr.KeyPress
        Save = True
    End Sub
    Private Sub txtStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStr.TextChanged
        Static Busy As Boolean = False
        Dim Position As Integer
        If Busy Then Exit Sub
        With txtStr
            Position = .SelectionStart
            If Position > 1 Then Exit Sub
            Busy = True
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            .SelectionStart = Position
            Busy = False
        End With
    End Sub
    Private Sub txtOrt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrt.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtTel.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrt.KeyPress
        Save = True
    End Sub
    Private Sub txtTel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTel.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKk.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtTel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTel.KeyPress
        Save = True
    End Sub
    Private Sub txtKk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKk.KeyDown
        ' After the insurer name, Enter goes to the insurance number, whose own handler then leads
        ' to the insurer street.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtVersNr.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtKk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKk.KeyPress
        Save = True
    End Sub
    Private Sub txtKk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKk.TextChanged
        Static Busy As Boolean = False
        Dim Position As Integer
        If Busy Then Exit Sub
        With txtKk
            Position = .SelectionStart
            If Position > 1 Then Exit Sub
            Busy = True
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            .SelectionStart = Position
            Busy = False
        End With
    End Sub
    Private Sub txtKkStr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKkStr.KeyDown
        ' Insurer street leads to insurer town.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKkOrt.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtKkStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKkStr.KeyPress
        Save = True
    End Sub
    Private Sub txtKkStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKkStr.TextChanged
        Static Busy As Boolean = False
        Dim Position As Integer
        If Busy Then Exit Sub
        With txtKkStr
            Position = .SelectionStart
            If Position > 1 Then Exit Sub
            Busy = True
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            .SelectionStart = Position
            Busy = False
        End With
    End Sub
    Private Sub txtKkOrt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKkOrt.KeyDown
        ' Insurer town leads into the bank fields.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBank.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtKkOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKkOrt.KeyPress
        Save = True
    End Sub
    Private Sub txtBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBank.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtIban.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtBank_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBank.KeyPress
        Save = True
    End Sub
    Private Sub txtBank_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBank.TextChanged
        Static Busy As Boolean = False
        Dim Position As Integer
        If Busy Then Exit Sub
        With txtBank
            Position = .SelectionStart
            If Position > 1 Then Exit Sub
            Busy = True
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            .SelectionStart = Position
            Busy = False
        End With
    End Sub
    Private Sub txtIban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIban.KeyDown
        ' IBAN leads to BIC.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBic.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtIban_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIban.KeyPress
        Save = True
    End Sub
    Private Sub txtBic_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBic.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtBankOrt.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtBic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBic.KeyPress
        Save = True
    End Sub
    Private Sub txtBankOrt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankOrt.KeyDown
        ' Bank town leads to the first income box. The income boxes' KeyDown handlers do not set
        ' Save.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink1.Focus()
        Else
            Save = True
        End If
    End Sub
    Private Sub txtBankOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBankOrt.KeyPress
        Save = True
    End Sub
    Private Sub txtVersNr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVersNr.KeyDown
        ' Insurance number returns to the insurer street, continuing the address part of the
        ' chain.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKkStr.Focus()
        Else
            Save = True
        End If
    End Sub

    ' Weiter klick
    Private Sub btnWeiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiter.Click
        ' Stops the blinking before the question dialog appears.
        Timer1.Enabled = False
        ' Save ungleich True  , keine Änderung  ,  kein Save
        If Save = True Then
            ' Save is cleared before asking, so a No answer closes the form without a second
            ' prompt.
            Save = False
            ' On Yes, SaveNewBenutzer runs and NeuAnl is set to True afterwards.
            If MessageBox.Show("Soll der neue Benutzer gespeichert werden?", "Benutzerdaten speichern", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' SaveNewBenutzer sets PfadBenutzer and then writes Personen.dat (SaveTabPersonen).
                SaveNewBenutzer() : GlobalModGiro.NeuAnl = True
            End If
        End If
        ' The form closes here whatever the answer was.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends one row for the new member to the tabPersonen grid and saves the whole grid as
    ''' Personen.dat in the user's folder. Row 0 is never written to.
    ''' </summary>
    Private Sub SaveTabPersonen()
        Dim iRow As Integer = 0
        Try
            With tabPersonen
                ' A grid with only one row gets a second row, so there is a data row below row 0.
                If .Rows.Count = 1 Then .Rows.Count = .Rows.Count + 1
                ' If the last row's column 1 already holds text, a fresh row is added. With only
                ' row 0, the count goes from 1 to 2 and the data lands in row 1; if row 1 already
                ' holds "Mitglied", the count becomes 3 and the data lands in row 2.
                If .GetData(.Rows.Count - 1, 1) <> "" Then .Rows.Count += 1
                If .Rows.Count > 1 Then
                    iRow = .Rows.Count - 1
                    ' Column layout: 1 status, 2 name, 3 the fixed text "frei", 4 insurance
                    ' number, 5 insurer, 6 gross total, 7 to 11 the five incomes.
                    .SetData(iRow, 1, "Mitglied")
                    .SetData(iRow, 2, txtName.Text)
                    .SetData(iRow, 3, "frei")
                    .SetData(iRow, 4, txtVersNr.Text)
                    .SetData(iRow, 5, txtKk.Text)
                    .SetData(iRow, 6, lblBrutto.Text)
                    .SetData(iRow, 7, txtEink1.Text)
                    .SetData(iRow, 8, txtEink2.Text)
                    .SetData(iRow, 9, txtEink3.Text)
                    .SetData(iRow, 10, txtEink4.Text)
                    .SetData(iRow, 11, txtEink5.Text)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul SaveTabPersonen" & ex.Message)
        End Try
        ' bei Neuanlage keine weiteren Personen
        GlobalModGiro.PfadPersonen = GlobalModGiro.PfadBenutzer & "Personen.dat"
        Try
            ' The file is written as tab-separated text in Unicode encoding with no extra flags.
            tabPersonen.SaveGrid(GlobalModGiro.PfadPersonen, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, _
                     C1.Win.C1FlexGrid.FileFlags.None, Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
        End Try
    End Sub
    ' Eink1
    Private Sub txtEink1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink2.Focus()
        End If
    End Sub
    Private Sub txtEink1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEink1.MouseDown
        txtEink1.SelectionStart = 0
        txtEink1.SelectionLength = txtEink1.TextLength
    End Sub
    Private Sub txtEink1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.GotFocus
        txtEink1.SelectionStart = 0
        txtEink1.SelectionLength = txtEink1.TextLength
    End Sub
    ''' <summary>
    ''' Maps both comma and period to a comma. Digits, backspace (8) and minus (45) pass unchanged;
    ''' every other key is dropped. For example, "12" followed by "." becomes "12,", and a further
    ''' "," after "12,5" is dropped.
    ''' </summary>
    Private Sub txtEink1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink1.KeyPress
        With txtEink1
        Select Case Asc(e.KeyChar)
            Case 44, 46   ' Komma, Punkt
                e.KeyChar = ","c
                ' IndexOf returns -1 when no comma exists, so "< 1" covers both no comma and a
                ' comma in the very first position.
                If .Text.IndexOf(",") < 1 Then
                    ' An empty or fully selected box is replaced by "0," and the key is swallowed.
                    ' For example, an empty box followed by "." shows "0,".
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        ' The box is cleared first so that AppendText replaces a full selection
                        ' instead of adding to it.
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,") : e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            ' An empty Case body lets these keys through unchanged.
            Case 48 To 57, 8, 45   ' 0 bis 9, Rück , minus
            Case Else              ' Sonderzeichen
                e.Handled = True
        End Select
        End With
    End Sub

    Private Sub txtEink1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.LostFocus
        ' Non-numeric text triggers the message and returns focus to the box, so the user stays
        ' there until the entry is numeric.
        If Not IsNumeric(txtEink1.Text) Then
            MessageBox.Show("Ungültige Zahleneingabe!", "Ungültige Zahleneingabe", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEink1.Focus() : Exit Sub
        Else
            ' Sums all five boxes with CDbl, so each box must hold text CDbl can read. Under a
            ' German culture, an already formatted "1.200,00" parses back to 1200.
            lblBrutto.Text = CStr(CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + CDbl(txtEink4.Text) + CDbl(txtEink5.Text))
            ' "Standard" formatting gives two decimals with thousands separators. For example,
            ' 1200 and 300,5 give lblBrutto "1.500,50" under a German culture.
            txtEink1.Text = Format(txtEink1.Text, "Standard") : lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        End If
    End Sub
    ' Einkommen 2
    Private Sub txtEink2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink2.KeyDown
        ' Enter in the second income box moves on to the third.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink3.Focus()
        End If
    End Sub
    Private Sub txtEink2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEink2.MouseDown
        txtEink2.SelectionStart = 0 : txtEink2.SelectionLength = txtEink2.TextLength
    End Sub
    Private Sub txtEink2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.GotFocus
        txtEink2.SelectionStart = 0 : txtEink2.SelectionLength = txtEink2.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the second income box.
    ''' </summary>
    Private Sub txtEink2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink2.KeyPress
        With txtEink2
        Select Case Asc(e.KeyChar)
            Case 44, 46   ' Komma, Punkt
                e.KeyChar = ","c
                If .Text.IndexOf(",") < 1 Then
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,") : e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            Case 48 To 57, 8, 45   ' 0 bis 9, Rück , minus
            Case Else              ' Sonderzeichen
                e.Handled = True
        End Select
        End With
    End Sub
    ''' <summary>
    ''' Validates the second income box, re-sums all five boxes into lblBrutto and reformats both
    ''' values.
    ''' </summary>
    Private Sub txtEink2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink2.LostFocus
        If Not IsNumeric(txtEink2.Text) Then
            MessageBox.Show("Ungültige Zahleneingabe!", "Ungültige Zahleneingabe", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEink2.Focus() : Exit Sub
        Else
            lblBrutto.Text = CStr(CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + CDbl(txtEink4.Text) + CDbl(txtEink5.Text))
            txtEink2.Text = Format(txtEink2.Text, "Standard") : lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        End If
    End Sub
    ' Einkommen 3
    Private Sub txtEink3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink3.KeyDown
        ' Enter in the third income box moves on to the fourth.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink4.Focus()
        End If
    End Sub
    Private Sub txtEink3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEink3.MouseDown
        txtEink3.SelectionStart = 0 : txtEink3.SelectionLength = txtEink3.TextLength
    End Sub
    Private Sub txtEink3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.GotFocus
        txtEink3.SelectionStart = 0 : txtEink3.SelectionLength = txtEink3.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the third income box.
    ''' </summary>
    Private Sub txtEink3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink3.KeyPress
        With txtEink3
        Select Case Asc(e.KeyChar)
            Case 44, 46   ' Komma, Punkt
                e.KeyChar = ","c
                If .Text.IndexOf(",") < 1 Then
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,") : e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            Case 48 To 57, 8, 45   ' 0 bis 9, Rück , minus
            Case Else              ' Sonderzeichen
                e.Handled = True
        End Select
        End With
    End Sub
    ''' <summary>
    ''' Validates the third income box, re-sums all five boxes into lblBrutto and reformats both
    ''' values.
    ''' </summary>
    Private Sub txtEink3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink3.LostFocus
        If Not IsNumeric(txtEink3.Text) Then
            MessageBox.Show("Ungültige Zahleneingabe!", "Ungültige Zahleneingabe", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEink3.Focus() : Exit Sub
        Else
            lblBrutto.Text = CStr(CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + CDbl(txtEink4.Text) + CDbl(txtEink5.Text))
            txtEink3.Text = Format(txtEink3.Text, "Standard") : lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        End If
    End Sub
    ' Einkommen 4
    Private Sub txtEink4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink4.KeyDown
        ' Enter in the fourth income box moves on to the fifth.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink5.Focus()
        End If
    End Sub
    Private Sub txtEink4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEink4.MouseDown
        txtEink4.SelectionStart = 0 : txtEink4.SelectionLength = txtEink4.TextLength
    End Sub
    Private Sub txtEink4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.GotFocus
        txtEink4.SelectionStart = 0 : txtEink4.SelectionLength = txtEink4.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the fourth income box.
    ''' </summary>
    Private Sub txtEink4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink4.KeyPress
        With txtEink4
        Select Case Asc(e.KeyChar)
            Case 44, 46   ' Komma, Punkt
                e.KeyChar = ","c
                If .Text.IndexOf(",") < 1 Then
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,") : e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            Case 48 To 57, 8, 45   ' 0 bis 9, Rück , minus
            Case Else              ' Sonderzeichen
                e.Handled = True
        End Select
        End With
    End Sub
    ''' <summary>
    ''' Validates the fourth income box, re-sums all five boxes into lblBrutto and reformats both
    ''' values.
    ''' </summary>
    Private Sub txtEink4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink4.LostFocus
        If Not IsNumeric(txtEink4.Text) Then
            MessageBox.Show("Ungültige Zahleneingabe!", "Ungültige Zahleneingabe", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEink4.Focus() : Exit Sub
           Else
            lblBrutto.Text = CStr(CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + CDbl(txtEink4.Text) + CDbl(txtEink5.Text))
            txtEink4.Text = Format(txtEink4.Text, "Standard") : lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        End If
    End Sub
    ' Einkommen 5
    Private Sub txtEink5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink5.KeyDown
        ' The last income box passes focus to Weiter, which ends the Enter chain.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnWeiter.Focus()
        End If
    End Sub
    Private Sub txtEink5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEink5.MouseDown
        txtEink5.SelectionStart = 0 : txtEink5.SelectionLength = txtEink5.TextLength
    End Sub
    Private Sub txtEink5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.GotFocus
        txtEink5.SelectionStart = 0 : txtEink5.SelectionLength = txtEink5.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as txtEink1_KeyPress, applied to the fifth income box.
    ''' </summary>
    Private Sub txtEink5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEink5.KeyPress
        With txtEink5
        Select Case Asc(e.KeyChar)
            Case 44, 46   ' Komma, Punkt
                e.KeyChar = ","c
                If .Text.IndexOf(",") < 1 Then
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,") : e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
            Case 48 To 57, 8, 45   ' 0 bis 9, Rück , minus
            Case Else              ' Sonderzeichen
                e.Handled = True
        End Select
        End With
    End Sub
    ''' <summary>
    ''' Validates the fifth income box, re-sums all five boxes into lblBrutto and reformats both
    ''' values.
    ''' </summary>
    Private Sub txtEink5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink5.LostFocus
        If Not IsNumeric(txtEink5.Text) Then
            MessageBox.Show("Ungültige Zahleneingabe!", "Ungültige Zahleneingabe", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEink5.Focus() : Exit Sub
        Else
            lblBrutto.Text = CStr(CDbl(txtEink1.Text) + CDbl(txtEink2.Text) + CDbl(txtEink3.Text) + CDbl(txtEink4.Text) + CDbl(txtEink5.Text))
            txtEink5.Text = Format(txtEink5.Text, "Standard") : lblBrutto.Text = Format(lblBrutto.Text, "Standard")
        End If
    End Sub

End Class
