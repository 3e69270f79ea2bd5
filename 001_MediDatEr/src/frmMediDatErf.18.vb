' Event handlers and helpers for one part of the main form: picking a document file, opening the
' document, appointment and options dialogs, grid line styles and row filters, appointment checks,
' kidney lab grid editing, and a potassium/phosphate calculator for foods. Toolbar and mirror
' handlers mostly call the matching menu or button handler with Nothing arguments, so the real
' work lives in one place. Paired controls (a menu item and a checkbox) each set the grid column
' and then copy their checked state to their partner. The calculator needs btnKalium to be checked
' first, which loads tabKalium and fills the food combo box that the other calculator handlers
' read by index.
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Drawing.Printing
Imports System.IO.Stream
Imports System.Math


Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    '##############################################################################

#Region "Dokumente holen, Datenbank lesen und schreiben"

    ''' <summary>
    ''' Lets the user pick a file and stores its full path in newDok and DokName, and its folder in
    ''' LastPfad for the next call. The dialog opens in LastPfad only when PfadDokumente exists,
    ''' otherwise in C:\; Cancel leaves all three fields unchanged.
    ''' </summary>
    Private Sub DokHolenAusDatei()

        OpenFileDialog1.Filter = "Dokument (*.PDF)|*.pdf|Ritch Text(*.rtf)|*.rtf|Alle Dateien(*.*)|*.*"

        Dim sr As StreamReader
        If System.IO.Directory.Exists(PfadDokumente) Then
            OpenFileDialog1.InitialDirectory = LastPfad
        Else
            OpenFileDialog1.InitialDirectory = "C:\"
        End If
        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) _
        Then
            Exit Sub
        End If
        'Variablen setzen
        sr = New IO.StreamReader(OpenFileDialog1.FileName)
        newDok = OpenFileDialog1.FileName
        DokName = newDok
        ' The parent of the chosen file is its folder, e.g. C:\Docs\a.pdf gives C:\Docs.
        LastPfad = My.Computer.FileSystem.GetDirectoryInfo(newDok).Parent.FullName
        sr.Close()
    End Sub

#End Region
    '##############################################################################


#Region "Toolbar_Click   Datei"



    Private Sub mnuDokOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDokOpen.Click
        'Alle Dokumente werden angezeigt und man kann eines auswählen
        Dim f As New frmAlleDokumente
        f.ShowDialog()
    End Sub


    Private Sub tlbOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbOpt.Click
        ' Shares the options dialog with the menu entry; the handler ignores its arguments, so
        ' Nothing is passed.
        mnuOpt_Click(Nothing, Nothing)
    End Sub


    Private Sub tlbDokumente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbDokumente.Click
        Dim f As New frmAlleDokumente
        f.ShowDialog()
    End Sub

    Private Sub tlbHoleDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbHoleDok.Click
        ' Calls the load-document menu handler, which ignores its arguments.
        mnuLoadDok_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuTermine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTermine.Click
        Dim f As New frmTermine
        f.ShowDialog()
    End Sub

    Private Sub tlbTermine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbTermine.Click
        Dim f As New frmTermine
        f.ShowDialog()
    End Sub

#End Region

    '##############################################################################

#Region "Blutdruck  mediPlan"

    '#################### Auswertung im medi-Plan immer über die Tabelle eingeben.

#End Region

    '##############################################################################

#Region "optLine  Spaltenart im medi-Plan"

    ''' <summary>
    ''' Selects the evaluation rows first and then prints the medication plan, so the printout
    ''' covers only that selection.
    ''' </summary>
    Private Sub btnPrintAusw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAusw.CheckedChanged

        btnTabMediAusw_MouseClick(Nothing, Nothing)

        tlbPrintMediPlan_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' CheckedChanged also fires when the option is cleared, so the Checked test makes only the
    ''' newly chosen option act. nachts selects which of the two plan grids gets the horizontal-only
    ''' border.
    ''' </summary>
    Private Sub optLineH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLineH.CheckedChanged

        If optLineH.Checked = True Then
            If nachts = True Then
                tabMedikPlusN.Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            Else
                tabMedik.Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the horizontal option, but sets vertical borders on the grid chosen by nachts.
    ''' </summary>
    Private Sub optLineV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLineV.CheckedChanged

        If optLineV.Checked = True Then
            If nachts = True Then
                tabMedikPlusN.Styles.Normal.Border.Direction = BorderDirEnum.Vertical
            Else
                tabMedik.Styles.Normal.Border.Direction = BorderDirEnum.Vertical
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses MouseClick rather than CheckedChanged and sets borders in both directions on the grid
    ''' chosen by nachts.
    ''' </summary>
    Private Sub optLines_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optLines.MouseClick

        If nachts = True Then
            tabMedikPlusN.Styles.Normal.Border.Direction = BorderDirEnum.Both
        Else
            tabMedik.Styles.Normal.Border.Direction = BorderDirEnum.Both
        End If
    End Sub

    ''' <summary>
    ''' Puts a desktop shortcut named MediDatEr.lnk that targets MediDatEr.exe in the application
    ''' folder; any failure is shown to the user instead of being thrown.
    ''' </summary>
    Private Sub mnuVerknuepf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerknuepf.Click

        Try
            Dim pfad As String
            pfad = My.Application.Info.DirectoryPath
            ' Comparing the Boolean to Nothing tests for False, so a backslash is appended only
            ' when the path lacks one.
            If pfad.EndsWith("\") = Nothing Then pfad += "\"
            CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\MediDatEr.lnk", pfad & "MediDatEr.exe", "", "", "")

        Catch ex As Exception
            MessageBox.Show("Die Verknüpfung konnte nicht erstellt werden." & vbCrLf & ex.Message, "Verknüpfung erstellen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region
    '##############################################################################

#Region "Menüpunkte  Darstellung Blutdruck"

#End Region

    '##############################################################################


#Region "Buttons Blutdruck"

    ''' <summary>
    ''' Applies the row selection first, then prints, so only the selected blood pressure rows go to
    ''' the printer.
    ''' </summary>
    Private Sub btnPrintAuswBl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAuswBl.Click
        btnSelected_Click(Nothing, Nothing)
        tlbPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub btnBlutdAlle_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBlutdAlle.MouseClick
        btnBlutdAlle.Enabled = False
    End Sub

    ''' <summary>
    ''' Undoes a row selection: every data row is shown and deselected, and the buttons that act on
    ''' a selection are disabled and recoloured until a new selection is made.
    ''' </summary>
    Private Sub btnBlutdAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlutdAlle.Click

        Dim r As Integer
        With tabBlutdruck
            ' Redraw is turned off so the grid repaints once at the end instead of once per row.
            .Redraw = False
            ' Starts at 1 because row 0 is the header.
            For r = 1 To .Rows.Count - 1
                .Rows(r).Visible = True
                .Rows(r).Selected = False
            Next
            .Redraw = True
        End With
        btnBlutdAlle.Enabled = False
        btnBlutdAlle.BackColor = Color.LightGoldenrodYellow
        btnSelected.BackColor = Color.LightGoldenrodYellow
        btnSelected.Enabled = False


        btnPrintAuswBl.Enabled = False
        btnPrintAuswBl.BackColor = Color.LightGoldenrodYellow

        btnDiagrAuswBl.Enabled = False
        tlbHiLoNurAusw.Enabled = False
        btnDiagrAuswBl.BackColor = Color.LightGoldenrodYellow

    End Sub
    Private Sub btnBlAuswZei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlAuswZei.Click
        MessageBox.Show("Auswahl Zeile durch Mausklick auf die Selektoren. (Ganz links in der Tabelle)")
        tabBlutdruck.SelectionMode = 7
    End Sub

    ''' <summary>
    ''' Like the print button: filter to the selected rows, then draw the diagram from them.
    ''' </summary>
    Private Sub btnDiagrAuswBl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiagrAuswBl.Click

        btnSelected_Click(Nothing, Nothing)
        tlbDiagramm_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuCopyToUsb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyToUsb.Click

        Dim f As New frmAuswahlUSB
        f.ShowDialog()
    End Sub

#End Region
    '##############################################################################

#Region "Termine suchen bzw. Kalender"
    ''' <summary>
    ''' Loads the user's appointment file (tab-separated, Unicode) into grdTermine if it exists and
    ''' reports each row whose date in column 2 falls on today. Column 3 holds the time and column 4
    ''' the description shown in the message.
    ''' </summary>
    Private Sub SucheNachTerminen()
        Dim datei As String = PfadUser & "Termine\" & nBenutzer & "-Termine.dat"
        Dim tag As Byte, monat As Byte
        Dim termin As DateTime, nTag As Int16
        Dim bearbeitung As String, uhrzeit As String
        Dim aufzeg As DateTime

        ' Any exception is swallowed, so a bad file or cell only ends the search quietly.
        Try
            If My.Computer.FileSystem.FileExists(datei) Then grdTermine.LoadGrid(datei, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            aufzeg = DateAndTime.Now
            ' Cutting the time of day keeps only today's date for the comparison below.
            termin = CDate(aufzeg.ToShortDateString)
            monat = 0
            tag = 0
            uhrzeit = ""
            With grdTermine
                .Redraw = False
                For nTag = 1 To .Rows.Count - 1
                    If IsDate(.GetData(nTag, 2)) = True Then
                        aufzeg = .GetData(nTag, 2)
                        uhrzeit = .GetData(nTag, 3)
                        tag = CByte(aufzeg.Day)
                        monat = CByte(aufzeg.Month)
                        ' Only month and day are compared, so an entry from any year on today's
                        ' date counts as a match.
                        If monat = termin.Month Then
                            If tag = termin.Day Then
                                bearbeitung = .GetData(nTag, 4)
                                ' Moving the current row puts the grid cursor on the appointment
                                ' being reported.
                                .Row = nTag
                                ' Answering No stops the search at once; Yes sets tGef and
                                ' continues with the next rows.
                                If MessageBox.Show("Sie haben heute um " & uhrzeit & " einen Termin  (" & bearbeitung & ")  " & Chr(13) & Chr(10) & "Soll nach weiteren Terminen gesucht werden?", "Termine anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.No Then
                                    tGef = False
                                    Exit For
                                Else
                                    tGef = True
                                End If
                            End If
                        End If
                    End If
                Next
                .Redraw = True
            End With
            ' tGef is True only if the last answer was Yes, so the closing message appears only
            ' after the user asked for more; it is reset for the next search.
            If tGef = True Then
                tGef = False
                MessageBox.Show("Keine weiteren Termine gefunden.", "Termine anzeigen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    '##############################################################################

#Region "Niere"

#Region "Editierhilfe"
    ''' <summary>
    ''' Column 3 of the kidney grid follows this menu item, and the matching checkbox is set to the
    ''' same state.
    ''' </summary>
    Private Sub mnuKuerzOnOffNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKuerzOnOffNi.Click
        tabNiere.Cols(3).Visible = mnuKuerzOnOffNi.Checked
        chkSpalteKuerzel.Checked = mnuKuerzOnOffNi.Checked
    End Sub
    ''' <summary>
    ''' Mirror of the menu handler: the checkbox drives column 3 and updates the menu item.
    ''' </summary>
    Private Sub chkSpalteKuerzel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSpalteKuerzel.MouseClick
        tabNiere.Cols(3).Visible = chkSpalteKuerzel.Checked
        mnuKuerzOnOffNi.Checked = chkSpalteKuerzel.Checked
    End Sub

    ''' <summary>
    ''' Column 4 is shown or hidden by the menu item and the checkbox alike, each copying its state
    ''' to the other.
    ''' </summary>
    Private Sub mnuEinhOnOffNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinhOnOffNi.Click
        tabNiere.Cols(4).Visible = mnuEinhOnOffNi.Checked
        chkSpalteEinheit.Checked = mnuEinhOnOffNi.Checked
    End Sub
    Private Sub chkSpalteEinheit_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSpalteEinheit.MouseClick
        tabNiere.Cols(4).Visible = chkSpalteEinheit.Checked
        mnuEinhOnOffNi.Checked = chkSpalteEinheit.Checked
    End Sub

    ''' <summary>
    ''' Column 5 is kept in step by the menu item and the checkbox in the same way.
    ''' </summary>
    Private Sub mnuRefOnOffNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRefOnOffNi.Click
        tabNiere.Cols(5).Visible = mnuRefOnOffNi.Checked
        chkSpalteRef.Checked = mnuRefOnOffNi.Checked
    End Sub
    Private Sub chkSpalteRef_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSpalteRef.MouseClick
        tabNiere.Cols(5).Visible = chkSpalteRef.Checked
        mnuRefOnOffNi.Checked = chkSpalteRef.Checked
    End Sub

    ''' <summary>
    ''' Inserts an empty row above the current row and marks it in column 1, setting SaveNiere so
    ''' the change is saved later. A row must be selected, and nothing can be inserted above row 1.
    ''' </summary>
    Private Sub mnuInsertRowNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertRowNi.Click

        Dim n As Integer
        ' Comparing the count to Nothing tests for zero selected rows.
        If tabNiere.Rows.Selected.Count = Nothing Then
            MessageBox.Show("Es ist keine Zeile (Laborwert) ausgewählt!" & Chr(13) & Chr(10) & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
        Else
            If tabNiere.Row < 2 Then
                MessageBox.Show("Über Zeile 1kann keine Zeile eingefügt werden.", "Zeilen einfügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                n = tabNiere.Row
                tabNiere.Rows.Insert(n)
                tabNiere.SetData(n, 1, True)
                SaveNiere = True
            End If
        End If
    End Sub

    Private Sub mnuNewRowNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewRowNi.Click
        ' Appends one row at the end; its column 1 is set to True like an inserted row, and
        ' SaveNiere is raised.
        tabNiere.Rows.Count += 1

        tabNiere.SetData(tabNiere.Rows.Count - 1, 1, True)
        SaveNiere = True
    End Sub

    ''' <summary>
    ''' Columns 7 and up hold older values; the checkbox shows or hides them all, and its caption
    ''' then names the opposite action.
    ''' </summary>
    Private Sub chkOldWeOffNi_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOldWeOffNi.MouseClick
        Dim c As Integer, nCols As Integer

        If chkOldWeOffNi.Checked = False Then
            For c = 7 To tabNiere.Cols.Count - 1
                tabNiere.Cols(c).Visible = False
            Next
            chkOldWeOffNi.Text = "Alte Werte einblenden"
        Else
            For nCols = 7 To tabNiere.Cols.Count - 1
                tabNiere.Cols(nCols).Visible = True
            Next
            chkOldWeOffNi.Text = "Alte Werte ausblenden"
        End If
    End Sub


    ''' <summary>
    ''' An unchecked menu item calls ZeilenEinBlenden and a checked one calls ZeilenAusBlenden; the
    ''' caption changes and the checkbox is kept in step.
    ''' </summary>
    Private Sub mnuZeilenOnOffNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZeilenOnOffNi.Click

        If mnuZeilenOnOffNi.Checked = False Then
            ZeilenEinBlenden()
            mnuZeilenOnOffNi.Text = "Spalte  Auswahl Zeilen einblenden"
        Else
            ZeilenAusBlenden()
            mnuZeilenOnOffNi.Text = "Spalte  Auswahl Zeilen ausblenden"
        End If
        chkZeilenOnOffNi.Checked = mnuZeilenOnOffNi.Checked
    End Sub
    ''' <summary>
    ''' Same logic as the menu handler, driven by the checkbox and copied back to the menu item.
    ''' </summary>
    Private Sub chkZeilenOnOffNi_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkZeilenOnOffNi.MouseClick
        If chkZeilenOnOffNi.Checked = False Then
            ZeilenEinBlenden()
            chkZeilenOnOffNi.Text = "Spalte  Auswahl Zeilen einblenden"
        Else
            ZeilenAusBlenden()
            chkZeilenOnOffNi.Text = "Spalte  Auswahl Zeilen ausblenden"
        End If
        mnuZeilenOnOffNi.Checked = chkZeilenOnOffNi.Checked
    End Sub


    ''' <summary>
    ''' Toggles the reference column 5 of the lab grid; the menu check mark follows the column, and
    ''' btnRef turns Linen while it is hidden.
    ''' </summary>
    Private Sub mnuReferenzOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReferenzOnOff.Click

        tabLabor.Cols(5).Visible = Not tabLabor.Cols(5).Visible
        mnuReferenzOnOff.Checked = tabLabor.Cols(5).Visible
        If Not tabLabor.Cols(5).Visible Then btnRef.BackColor = Color.Linen Else btnRef.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Same toggle as the menu entry, so both controls stay consistent whichever is used.
    ''' </summary>
    Private Sub btnRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRef.Click
        tabLabor.Cols(5).Visible = Not tabLabor.Cols(5).Visible
        mnuReferenzOnOff.Checked = tabLabor.Cols(5).Visible
        If Not tabLabor.Cols(5).Visible Then btnRef.BackColor = Color.Linen Else btnRef.BackColor = Color.WhiteSmoke
    End Sub

#End Region

#Region "Niere  Kalium, Phosphat berechnen"
    ''' <summary>
    ''' Checking the button hides it, shows the calculator group, loads the data and fills the food
    ''' list, then shows a notice; unchecking restores the button.
    ''' </summary>
    Private Sub btnKalium_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKalium.CheckedChanged

        grpKalium.Visible = btnKalium.Checked
        mnuKalium.Checked = btnKalium.Checked
        If btnKalium.Checked = True Then
            btnKalium.Visible = False
            grpKalium.Visible = True
            LadeKaliumPhosphat()
            Dim meld As String, i As Integer
            With cboAuswLebensm
                Try
                    .Items.Clear()
                    ' Row i of tabKalium becomes combo index i-1, since row 0 is the header; the
                    ' calculator handlers rely on this to map a selection back with +1.
                    For i = 1 To tabKalium.Rows.Count - 1
                        .Items.Add(tabKalium.GetData(i, 1))
                    Next
                Catch ex As Exception
                    MessageBox.Show("Fehler beim Lesen der Liste Kalium + Phosphat")
                End Try
            End With
            meld = "Bei den angegebenen Werten handelt es sich um Durchschnittwerte." &
                    Chr(13) & Chr(10) & "Eine Gewähr für die Richtigkeit kann nicht übernommen werden" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            MessageBox.Show(meld, "Kalium und Phosphat ermitteln", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboAuswLebensm.Focus()
        Else
            grpKalium.Visible = False
            btnKalium.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Leaving the amount box with a non-numeric entry (an empty box included) resets it to 100 and
    ''' stops; otherwise the calculate button is enabled unless the text is exactly 0.
    ''' </summary>
    Private Sub txtGramm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGramm.LostFocus
        If Not IsNumeric(txtGramm.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGramm.Text = "100"
            Exit Sub
        End If
        If txtGramm.Text = "" Or txtGramm.Text = Nothing Then txtObWert.Text = "100"

        If Not IsNumeric(txtGramm.Text) Then txtGramm.Text = "100"
        If Not txtGramm.Text = "0" Then btnRechnen.Enabled = True


    End Sub


    ''' <summary>
    ''' Selects the whole entry on focus, so typing replaces the old amount.
    ''' </summary>
    Private Sub txtGramm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGramm.GotFocus
        txtGramm.SelectionStart = 0
        txtGramm.SelectionLength = txtGramm.TextLength
    End Sub

    ''' <summary>
    ''' Enter moves focus to the calculate button, which also triggers the LostFocus check of the
    ''' amount.
    ''' </summary>
    Private Sub txtGramm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGramm.KeyDown
        '13 = Enter-Taste
        If e.KeyCode = Keys.Enter Then
            'Der Ton soll nicht kommen
            e.SuppressKeyPress = True
            btnRechnen.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only digits (48 to 57), backspace (8) and the minus sign (45) get through; any other key is
    ''' marked handled and dropped.
    ''' </summary>
    Private Sub txtGramm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGramm.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 45
                btnRechnen.Enabled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Scales the per-100 g potassium and phosphate values of the chosen food to the entered amount
    ''' and colours each label by its level. Example: 250 mg per 100 g at 40 g gives 250 / 100 * 40
    ''' = 100 mg.
    ''' </summary>
    Private Sub btnRechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechnen.Click

        Dim x As Integer
        Dim kalium As Single, phos As Single, wert As Single
        ' Val reads the leading number, so an entry such as 40g yields 40.
        wert = CSng(Val(txtGramm.Text))
        kalium = 0 : phos = 0
        ' Without a chosen food there is nothing to calculate (index -1 would read the header row).
        If cboAuswLebensm.SelectedIndex < 0 Then Exit Sub
        ' Combo index plus 1 is the grid row, since the list was filled from row 1.
        x = cboAuswLebensm.SelectedIndex + 1
        kalium = tabKalium.GetData(x, 2)
        phos = tabKalium.GetData(x, 3)
        kalium = kalium / 100 * wert
        phos = phos / 100 * wert
        lblKalium.Text = "Kalium  " + CStr(kalium) & " mg    je " & txtGramm.Text & " g"
        lblPhosphat.Text = "Phosphat  " + CStr(phos) & " mg    je " & txtGramm.Text & " g"
        ' The first matching Case wins, so boundary values fall to the lower band: 160.5 is green,
        ' exactly 300 is yellow, exactly 600 is orange, and only values above 600 are red.
        Select Case kalium  ''  Level 1:<160mg
            Case Is < 161
                lblKalium.BackColor = Color.LightGreen
            Case 160 To 300
                lblKalium.BackColor = Color.LightGoldenrodYellow  ' Level 2:160-300mg
            Case 300 To 600
                lblKalium.BackColor = Color.Orange  ' Level 3:300-600mg
            Case Is > 600  '600 mg
                lblKalium.BackColor = Color.Red
        End Select
        ' Same first-match rule: 100.5 is green, 150 is yellow, 250 is orange, and values above
        ' 250 are red.
        Select Case phos
            Case Is < 101  'Level 1:<100mg
                lblPhosphat.BackColor = Color.LightGreen
            Case 100 To 150
                lblPhosphat.BackColor = Color.LightGoldenrodYellow
            Case 150 To 250
                lblPhosphat.BackColor = Color.Orange   ' Level 3:150-250mg
            Case Is > 250
                lblPhosphat.BackColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' Opens Info-Niere.pdf from the application folder through ModulBildAnzeigen; if the file is
    ''' absent nothing happens, and an error while opening is shown as a message.
    ''' </summary>
    Private Sub btnInfoDialyse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoDialyse.Click
        'Hier wird die PDF-Datei   Info-Niere.pdf gezeigt
        Dim pfadname As String
        pfadname = My.Application.Info.DirectoryPath & "\Info-Niere.pdf"
        If My.Computer.FileSystem.FileExists(pfadname) Then
            If pfadname <> "" Then
                If My.Computer.FileSystem.FileExists(pfadname) Then
                    Try
                        Dim mb As New ModulBildAnzeigen
                        mb.StartEx(pfadname)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the list clears the previous result so an old value is not read as belonging to a
    ''' new food.
    ''' </summary>
    Private Sub cboAuswLebensm_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboAuswLebensm.MouseClick
        lblKalium.Text = "Kalium  " : lblPhosphat.Text = "Phosphat  "
        lblKalium.BackColor = Color.WhiteSmoke : lblPhosphat.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Shows the table values for the newly chosen food at the 100 g reference amount, using the
    ''' same colour bands as the calculate button.
    ''' </summary>
    Private Sub cboAuswLebensm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAuswLebensm.SelectedIndexChanged

        Dim x As Integer
        Dim kalium As Single, phos As Single
        kalium = 0 : phos = 0
        ' Grid row is combo index plus 1.
        x = cboAuswLebensm.SelectedIndex + 1
        kalium = tabKalium.GetData(x, 2)
        phos = tabKalium.GetData(x, 3)
        ' The table values are per 100 g, so the amount is set to 100 before the labels name it.
        txtGramm.Text = "100"
        lblKalium.Text = "Kalium  " + CStr(kalium) & " mg    je " & txtGramm.Text & " g"
        lblPhosphat.Text = "Phosphat  " + CStr(phos) & " mg    je " & txtGramm.Text & " g"
        'nicht Daten || weniger    160 || 161-300 || ab 301
        Select Case kalium  ''  Level 1:<160mg
            Case Is < 161
                lblKalium.BackColor = Color.LightGreen
            Case 160 To 300
                lblKalium.BackColor = Color.LightGoldenrodYellow
            Case 300 To 600
                lblKalium.BackColor = Color.Orange
            Case Is > 600 '600 mg
                lblKalium.BackColor = Color.Red

        End Select
        'Phosphat
        Select Case phos
            Case Is < 101  'Level 1:<100mg
                lblPhosphat.BackColor = Color.LightGreen
            Case 100 To 150
                lblPhosphat.BackColor = Color.LightGoldenrodYellow
            Case 150 To 250
                lblPhosphat.BackColor = Color.Orange
            Case Is > 250
                lblPhosphat.BackColor = Color.Red
        End Select

    End Sub



    ''' <summary>
    ''' While the caret is at position 0 or 1, meaning the first letter is being typed, the text is
    ''' converted to proper case (StrConv mode 3) and the caret is put back. The old result labels
    ''' are then cleared.
    ''' </summary>
    Private Sub cboAuswLebensm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAuswLebensm.TextChanged

        ' The static flag survives between calls and blocks the TextChanged event that the
        ' assignment to Text raises again.
        Static f As Boolean = False
        Dim cb As ComboBox = Me.cboAuswLebensm
        Dim cbPos As Integer
        If f Then Exit Sub 'Rekursion: zurücksetzen von Text verursacht TextChanged
        cbPos = cb.SelectionStart
        If cbPos > 1 Then Exit Sub
        f = True
        cb.Text = StrConv(cb.Text, 3)
        ' Setting Text moves the caret, so its earlier position is restored.
        cb.SelectionStart = cbPos
        f = False
        lblKalium.Text = "Kalium  " : lblPhosphat.Text = "Phosphat  "
        lblKalium.BackColor = Color.WhiteSmoke : lblPhosphat.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub mnuKalium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKalium.Click
        ' Setting Checked raises btnKalium_CheckedChanged, which does the showing, loading and
        ' hiding.
        btnKalium.Checked = mnuKalium.Checked
    End Sub
    Private Sub mnuInfoDialyse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfoDialyse.Click
        ' The menu entry reuses the button handler, which ignores its arguments.
        btnInfoDialyse_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuHilfeNiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeNiere.Click
        frmHilfeNiere.ShowDialog()

    End Sub

#End Region


#End Region

    '##############################################################################

#Region "Optionen"

    Private Sub mnuOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpt.Click

        frmOptionen.ShowDialog()

    End Sub
#End Region


End Class
