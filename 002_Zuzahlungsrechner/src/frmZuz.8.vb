' Drives the persons tab and several menu and toolbar commands of the main form, working on the
' person grid tabPersonen, the co-payment grid grdZuzahlung and shared module fields such as nam,
' kk, status, KontoName and newBenutzer. Typing in the person text boxes sets SavePersonen and
' turns btnMitglieder green, which marks changes as pending. Deleting a person or adding a spouse
' or child saves the person table at once and rebuilds the name list in cboMitglName. The account
' holder's row and name are guarded: they cannot be deleted or renamed here. LadeBenutzer and
' LadeBank read sequential files under PfadBenutzer into module fields and then copy them into the
' controls.
Option Explicit On

Imports C1.Win.C1FlexGrid

Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

#Region "frmZuz funktions-Parameter"
#End Region

    ''' <summary>
    ''' Mitglied, Ehepartner, Kind löschen 
    ''' </summary>
    Private Sub btnDelPerson_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelPerson.MouseClick

        ' In tabPersonen, column 2 holds the person's name and column 4 the text from txtVers;
        ' every loop starts at row 1, so row 0 is treated as the header.
        With tabPersonen
            If .Rows.Count < 1 Then Exit Sub
            ' Collapses the selection to the cursor row; if the grid still reports no selected
            ' row, nothing is deleted.
            .RowSel = .Row
            If .Rows.Selected.Count = 0 Then Exit Sub
            ' The row whose name equals the account name is never removed here; the
            ' pending-changes button is greyed out and the handler leaves before the confirmation
            ' prompt.
            If .GetData(.Row, 2) = GlobalModGiro.KontoName Then
                MessageBox.Show("Der Benutzer [" & KontoName & "] kann an dieser Stelle nicht gelöscht werden." & Chr(13) & Chr(10) & _
                    "Starten Sie das Programm neu." & Chr(13) & Chr(10) & _
                    "Benutzen Sie im Startfenster den Button - Datenbank löschen?", "Benutzer umbenennen", MessageBoxButtons.OK)
                btnMitglieder.Enabled = False
                btnMitglieder.BackColor = Color.WhiteSmoke
                Exit Sub
            End If

            If MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" & Chr(13) & Chr(10) & "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", _
                               "Zeile löschen", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

            ' The person table is saved right after the removal, so no separate save step can undo
            ' it; the details of the row the cursor lands on are shown only while at least one row
            ' besides the header is left.
            .Rows.Remove(.Row)
            If .Rows.Count > 1 Then PersonAnzeigen(.Row)
            SaveTabellePers()
            btnMitglieder.Enabled = False
            btnMitglieder.BackColor = Color.WhiteSmoke
            ' The name combo is shown only with more than two rows, that is, the header plus at
            ' least two persons: header, member and spouse give 3 rows and it is shown, while
            ' header and member alone give 2 and it is hidden.
            If .Rows.Count > 2 Then
                cboMitglName.Visible = True
                txtAuswMitgl.Visible = True
                With cboMitglName
                    Dim c As Integer = 0
                    Dim Eintrag As String
                    Try
                        Eintrag = ""
                        .Items.Clear()
                        ' Rebuilds the combo from column 2 of every person row, skipping names
                        ' that are empty or a single space.
                        For c = 1 To tabPersonen.Rows.Count - 1
                            Eintrag = CStr(tabPersonen.GetData(c, 2))
                            If Eintrag <> "" And Eintrag <> " " Then .Items.Add(tabPersonen.GetData(c, 2))
                        Next
                    Catch ex As Exception
                        MessageBox.Show("Fehler beim Lesen der Liste Personen")
                    End Try
                End With
            Else
                cboMitglName.Visible = False
                txtAuswMitgl.Visible = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Auswahl im TextBox Mitglied markieren
    ''' </summary>
    Private Sub txtMitglName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMitglName.GotFocus
        ' Selecting all text on focus lets the next keystroke replace the whole name.
        txtMitglName.SelectionStart = 0
        txtMitglName.SelectionLength = txtMitglName.TextLength
    End Sub

    ''' <summary>
    ''' Taste </summary>
    ''' <remarks> Focus auf nächstes TextBox und abfangen, wenn Namen im TextBox geändert wird.</remarks>
    Private Sub txtMitglName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMitglName.KeyDown

        ' SuppressKeyPress keeps Enter from reaching KeyPress, so moving on never triggers the
        ' rename check or marks changes. Enter moves through txtMitglName, txtVers, txtKk and
        ' txtEink1 in that order.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtVers.Focus()
        Else
            If txtMitglName.Text = KontoName Then e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Namen im Benutzer Tabelle geändert. <remarks>unterbinden</remarks>
    ''' </summary>
    Private Sub txtMitglName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMitglName.KeyPress

        ' The test uses the text before the keystroke, so while the box holds exactly the account
        ' name, every typed character is rejected with a message. Any other name accepts the key
        ' and marks the person data as changed.
        If txtMitglName.Text = KontoName Then
            MessageBox.Show("Der Benutzername [" & KontoName & "] kann an dieser Stelle nicht geändert werden." & Chr(13) & Chr(10) & _
                            "Benutzen Sie das Menü - Datei - Benutzer umbenennen?", "Benutzer umbenennen", MessageBoxButtons.OK)
            e.Handled = True
        Else
            btnMitglieder.Enabled = True
            btnMitglieder.BackColor = Color.LightGreen
            SavePersonen = True
        End If

    End Sub

    ''' <summary>
    ''' Auswahl im TextBox Versicherungsnummer markieren.
    ''' </summary>
    Private Sub txtVers_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVers.GotFocus
        txtVers.SelectionStart = 0
        txtVers.SelectionLength = txtVers.TextLength
    End Sub

    Private Sub txtVers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVers.LostFocus
        ' Writes the insurance number into column 4 of the current grid row as soon as the box
        ' loses focus, so the grid already holds it when the table is saved.
        tabPersonen.SetData(tabPersonen.Row, 4, txtVers.Text)
    End Sub
    ''' <summary>
    ''' Taste </summary>
    Private Sub txtVers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtKk.Focus()
        End If
    End Sub

    Private Sub txtVers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVers.KeyPress
        ' Any typed character marks the person data as pending, whether or not it changes the
        ' text.
        btnMitglieder.Enabled = True
        btnMitglieder.BackColor = Color.LightGreen
        SavePersonen = True
    End Sub

    ''' <summary>
    ''' Taste im txtKk 
    ''' </summary>
    Private Sub txtKk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKk.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtEink1.Focus()
        End If

    End Sub
    Private Sub txtKk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKk.KeyPress
        btnMitglieder.Enabled = True
        btnMitglieder.BackColor = Color.LightGreen
        SavePersonen = True
    End Sub
    ''' <summary>
    ''' Auswahl im TextBox Krankenkasse markieren.
    ''' </summary>
    Private Sub txtKk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKk.GotFocus
        txtKk.SelectionStart = 0
        txtKk.SelectionLength = txtKk.TextLength
    End Sub

    ''' <summary>
    ''' Tabelle (Zuzahlung) für Eingabe unlocken. (edit button) </summary>
    Private Sub tlbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbEdTabZuz.Click

        Dim c As Integer = 0
        Dim VorheigeEintrag As String

        With grdZuzahlung
            ' Checked is the state the toolbar button is in now: checked unlocks the grid,
            ' unchecked locks it again and saves.
            If tlbEdTabZuz.Checked Then
                tabEd = True
                'unlock
                For c = 1 To 7
                    .Cols(c).AllowEditing = True
                Next
                .SelectionMode = SelectionModeEnum.ColumnRange
                tlbEdTabZuz.Text = "Editieren beenden"
                btnEditZuz.Text = "Editieren beenden"
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden. ", _
                                "Tabelle editieren", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Opens the editor on column 7 of the last row and selects in edTxt as many
                ' characters as that cell held. An empty cell yields Nothing, which the check
                ' below skips.
                .Select(.Rows.Count - 1, 7)
                .StartEditing(.Rows.Count - 1, 7)
                VorheigeEintrag = CStr(.GetData(.Rows.Count - 1, 7))

                If Not IsNothing(VorheigeEintrag) Then
                    edTxt.SelectionStart = 0
                    edTxt.SelectionLength = VorheigeEintrag.Length
                End If

                .ShowButtons = ShowButtonsEnum.Always
                ' The extra width of 25 in edit mode, against 10 when locked, leaves room for the
                ' cell buttons, which are now always shown.
                .AutoSizeCols(1, .Cols.Count - 1, 25) 'width der Spalten setzen
                'alle Zeilen deselektieren
                For c = 1 To .Rows.Count - 1
                    .Rows(c).Selected = False
                Next
            Else
                tabEd = False
                'lock
                For c = 1 To 7
                    .Cols(c).AllowEditing = False
                Next
                tlbEdTabZuz.Text = "Tabelle editieren"
                btnEditZuz.Text = "Tabelle editieren"

                .SelectionMode = SelectionModeEnum.ColumnRange
                .ShowButtons = ShowButtonsEnum.WhenEditing
                .AutoSizeCols(1, .Cols.Count - 1, 10) 'width der Spalten setzen
                ' Edited amounts and remarks: the total and the remark list follow, the table is saved.
                TabelleZuzAktualisieren()
                ' The table is written only when SaveTabZuz has been set; the flag is then cleared
                ' so the next lock does not save again.
                If SaveTabZuz Then SaveTabelleZuz() : SaveTabZuz = False

            End If
        End With
    End Sub

    ''' <summary>
    ''' Button twin of tlbEdTabZuz: flips the toolbar button, so both stay in step. </summary>
    Private Sub btnEditZuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditZuz.Click
        ' The flip must come before the call, because tlbEdit_Click decides between unlocking and
        ' locking by reading Checked.
        tlbEdTabZuz.Checked = Not tlbEdTabZuz.Checked
        tlbEdit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Hilfe zeigen </summary>
    Private Sub mnuHilfeZuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeZuz.Click

        frmHilfeZuz.ShowDialog()

    End Sub
    ''' <summary>
    ''' Hilfe aufrufen </summary>
    Private Sub mnuHilfeLab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHilfePers.Click

        frmHilfePersonen.ShowDialog()

    End Sub


    Private Sub mnuDokOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmDok As New frmAlleDokumente
        frmDok.ShowDialog()
    End Sub
    ''' <summary>
    ''' Edit Tab sichtbar machen. 
    ''' </summary>
    Private Sub tlbOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbOpt.Click

        ' SelectTab takes a zero-based index, so 3 opens the fourth tab.
        TabControl1.SelectTab(3)

    End Sub
    ''' <summary>
    ''' Alle Dokumente laden. </summary>
    Private Sub tlbHoleDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbHoleDok.Click

        Dim framDokuments As New frmAlleDokumente
        framDokuments.ShowDialog()

    End Sub
    ''' <summary>
    ''' Border als Lines einstellen. </summary>
    Private Sub optLines_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        tabPersonen.Styles.Normal.Border.Direction = BorderDirEnum.Both
    End Sub

    ''' <summary>
    ''' Verknüpfung mit dem Desktop herstellen.  </summary>
    Private Sub mnuVerknuepf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVerknuepf.Click

        Try
            Dim AppPath As String = My.Application.Info.DirectoryPath
            ' Adds the trailing backslash so the file name below joins to a valid path whether or
            ' not the application directory already ends with one.
            If Not AppPath.EndsWith("\") Then AppPath = AppPath & "\"
            ' The link always goes to the current user's desktop under a fixed name; any failure
            ' is reported with the exception text and is not passed on.
            CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Zuzahlungsrechner.lnk", _
                            AppPath & "Zuzahlungsrechner.exe", "", "", "")
        Catch ex As Exception
            MessageBox.Show("Die Verknüpfung konnte nicht erstellt werden." & Chr(13) & Chr(10) & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub mnuCopyToUsb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyToUsb.Click

        Dim ausAuswahl As New frmAuswahlUSB
        ausAuswahl.ShowDialog()

    End Sub
    ''' <summary>
    ''' Benutzerdaten sichern.
    ''' </summary>
    Private Sub mnuSicherung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSicherung.Click

        BenutzerSichern()

    End Sub

    Private Sub LadeBenutzer()
        'C:\Users\Public\Documents-> Welche Benutzer wurden angelegt.
        'Mitgliedsdaten vom ausgewählten Konto lesen 
        PfadDatenBenutzer = PfadBenutzer & "DatenBenutzer.vrz"
        'Persönliche Daten
        Dim dateinummer As Integer
        Try
            ' FreeFile supplies an unused file number. Input reads the delimited fields in the
            ' order they were written, so the 13 reads must stay in this order. If the file is
            ' missing, nothing is read and the module fields keep their earlier values.
            dateinummer = FreeFile()
            If My.Computer.FileSystem.FileExists(PfadDatenBenutzer) Then
                FileOpen(dateinummer, PfadDatenBenutzer, OpenMode.Input)
                Input(dateinummer, nam)          ' persönliche Daten lesen
                Input(dateinummer, stra)
                Input(dateinummer, ort)
                Input(dateinummer, tel)
                Input(dateinummer, kk)
                Input(dateinummer, kkstr)
                Input(dateinummer, kkort)
                Input(dateinummer, sozial)
                Input(dateinummer, chronk)
                Input(dateinummer, ehep)
                Input(dateinummer, frei)
                Input(dateinummer, kind)
                Input(dateinummer, algII)
                FileClose(dateinummer)
            End If
        Catch ex As Exception
            ' On a read error the file is closed and a warning is shown. Fields read before the
            ' error keep their new values, and the rest keep their old ones.
            FileClose(dateinummer)
            MessageBox.Show("Fehler beim Lesen der Datei " & PfadDatenBenutzer, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' The controls are filled even after a failed or skipped read. lblProzent is set to "1"
        ' only when chronk is true; it is never reset otherwise.
        chkCronKrank.Checked = chronk
        If chronk Then lblProzent.Text = "1"
        chkSozialhilfe.Checked = sozial
        chkEhePart.Checked = ehep
        lblKinder.Value = kind
        txtKrankenkasse.Text = kk
        txtKkStr.Text = kkstr
        txtKkOrt.Text = kkort

    End Sub

    Private Sub LadeBank()

        Dim dat As String = ""

        ''''Bankdaten lesen
        dat = PfadBenutzer & "Bank.dat"
        Dim dateinummer As Integer
        Try
            ' Same pattern as LadeBenutzer: four fields read in the order bank name, IBAN, BIC and
            ' place. A missing file leaves the fields unchanged, and they are still copied into
            ' the text boxes.
            dateinummer = FreeFile()
            If My.Computer.FileSystem.FileExists(dat) Then
                FileOpen(dateinummer, dat, OpenMode.Input)
                Input(dateinummer, bnknam)                  ' Bank lesen
                Input(dateinummer, iban)
                Input(dateinummer, bic)
                Input(dateinummer, bnkort)
                FileClose(dateinummer)
            End If
        Catch ex As Exception
            FileClose(dateinummer)
            MessageBox.Show("Fehler beim Lesen der Datei " & dat, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        txtBankname.Text = bnknam
        txtIban.Text = iban
        txtBic.Text = bic
        txtBankOrt.Text = bnkort

    End Sub

    Private Sub cboNameMitgl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNameMitgl.KeyDown
        ' Enter moves on to cboZuzahlung. Every other key is marked handled, and KeyPress swallows
        ' all characters, so nothing can be typed into this combo.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cboZuzahlung.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cboNameMitgl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNameMitgl.KeyPress
        e.Handled = True
        ' Any keystroke, though discarded, still turns btnEingaben green, as leaving the combo
        ' does.
        btnEingaben.Enabled = True
        btnEingaben.BackColor = Color.LightGreen
    End Sub

    Private Sub cboNameMitgl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNameMitgl.LostFocus
        btnEingaben.Enabled = True
        btnEingaben.BackColor = Color.LightGreen
    End Sub

    Private Sub btnEhepartner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEhepartner.Click

        ' The ALGII warning only informs the user; the dialog opens anyway.
        If chkSozialhilfe.Checked = True Then MessageBox.Show("Sie haben die CheckBox ALGII aktiviert!" & Chr(13) & Chr(10) & _
                "Für ALGII-Empfänger gilt der Regelsatz des Haushaltsvostandes." & Chr(13) & Chr(10) & _
                "Geben Sie keine weiteren Einkommen der Familienmitglieder ein", "ALGII und Sozialhilfe", MessageBoxButtons.OK, _
                MessageBoxIcon.Asterisk)

        ' status is set before the dialog opens and is read back into lblStatus afterwards.
        status = "Ehepartner"
        Dim frmEhep As New frmEhepartner
        ' The dialog hands its values back through nam and kk; the account holder's are kept.
        Dim n As String = nam, k As String = kk
        frmEhep.ShowDialog()

        ' The returned values are taken over only when newBenutzer is true after the dialog
        ' closes. It is reset at once, so a later dialog closed without input is not mistaken for
        ' a new entry.
        If newBenutzer Then
            newBenutzer = False

            lblStatus.Text = GlobalModGiro.status
            txtMitglName.Text = GlobalModGiro.nam
            cboMitglName.Text = txtMitglName.Text
            txtKk.Text = GlobalModGiro.kk
            ' The saved account values go back into nam and kk only after txtMitglName and txtKk
            ' have been filled from them; swapping these lines would show the account holder
            ' instead of the new person.
            nam = n : kk = k
            txtVers.Text = GlobalModGiro.versnr
            txtEink1.Text = GlobalModGiro.eink1
            txtEink2.Text = GlobalModGiro.eink2
            txtEink3.Text = GlobalModGiro.eink3
            txtEink4.Text = GlobalModGiro.eink4
            txtEink5.Text = GlobalModGiro.eink5
            lblBrutto.Text = GlobalModGiro.brutto

            ' The "Standard" format shows each amount with group separators and two decimals in
            ' the current culture.
            txtEink1.Text = Format(txtEink1.Text, "Standard")
            txtEink2.Text = Format(txtEink2.Text, "Standard")
            txtEink3.Text = Format(txtEink3.Text, "Standard")
            txtEink4.Text = Format(txtEink4.Text, "Standard")
            txtEink5.Text = Format(txtEink5.Text, "Standard")
            lblBrutto.Text = Format(lblBrutto.Text, "Standard")

            ' Saves the person table before the combo is rebuilt, in the same way as after a
            ' delete.
            SaveTabPersonen()

            ' Same rebuild as in btnDelPerson_MouseClick, except that the combo is never hidden
            ' here.
            If tabPersonen.Rows.Count > 2 Then
                cboMitglName.Visible = True
                txtAuswMitgl.Visible = True
                With cboMitglName
                    Dim c As Integer = 0
                    Dim Eintrag As String
                    Try
                        Eintrag = ""
                        .Items.Clear()
                        For c = 1 To tabPersonen.Rows.Count - 1
                            Eintrag = CStr(tabPersonen.GetData(c, 2))
                            If Eintrag <> "" And Eintrag <> " " Then .Items.Add(tabPersonen.GetData(c, 2))
                        Next
                    Catch ex As Exception
                        MessageBox.Show("Fehler beim Lesen der Liste Personen")
                    End Try
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Daten eines Kindes eintragen. 
    ''' </summary>
    Private Sub btnKinder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKinder.Click

        If chkSozialhilfe.Checked = True Then MessageBox.Show("Sie haben die CheckBox ALGII aktiviert!" & Chr(13) & Chr(10) & _
                "Für ALGII-Empfänger gilt der Regelsatz des Haushaltsvostandes." & Chr(13) & Chr(10) & _
                "Geben Sie keine weiteren Einkommen der Familienmitglieder ein", "ALGII und Sozialhilfe", MessageBoxButtons.OK, _
                MessageBoxIcon.Asterisk)

        ' Uses the same dialog and the same read-back steps as btnEhepartner_Click; only status
        ' differs.
        status = "Kind"

        Dim frmEhep As New frmEhepartner
        Dim n As String = nam, k As String = kk
        frmEhep.ShowDialog()

        If newBenutzer Then
            newBenutzer = False

            lblStatus.Text = GlobalModGiro.status
            txtMitglName.Text = GlobalModGiro.nam
            cboMitglName.Text = txtMitglName.Text
            txtKk.Text = GlobalModGiro.kk
            nam = n : kk = k
            txtVers.Text = GlobalModGiro.versnr
            txtEink1.Text = GlobalModGiro.eink1
            txtEink2.Text = GlobalModGiro.eink2
            txtEink3.Text = GlobalModGiro.eink3
            txtEink4.Text = GlobalModGiro.eink4
            txtEink5.Text = GlobalModGiro.eink5
            lblBrutto.Text = GlobalModGiro.brutto

            txtEink1.Text = Format(txtEink1.Text, "Standard")
            txtEink2.Text = Format(txtEink2.Text, "Standard")
            txtEink3.Text = Format(txtEink3.Text, "Standard")
            txtEink4.Text = Format(txtEink4.Text, "Standard")
            txtEink5.Text = Format(txtEink5.Text, "Standard")
            lblBrutto.Text = Format(lblBrutto.Text, "Standard")

            SaveTabPersonen()

            If tabPersonen.Rows.Count > 2 Then
                cboMitglName.Visible = True
                txtAuswMitgl.Visible = True
                With cboMitglName
                    Dim c As Integer = 0
                    Dim Eintrag As String
                    Try
                        Eintrag = ""
                        .Items.Clear()
                        For c = 1 To tabPersonen.Rows.Count - 1
                            Eintrag = CStr(tabPersonen.GetData(c, 2))
                            If Eintrag <> "" And Eintrag <> " " Then .Items.Add(tabPersonen.GetData(c, 2))
                        Next
                    Catch ex As Exception
                        MessageBox.Show("Fehler beim Lesen der Liste Personen")
                    End Try
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tabelle Personen drucken.
    ''' </summary>
    Private Sub tlbPrintPersonen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbPrintPersonen.Click
        ' The long date and the account name are passed to PrintGrid below as page header and
        ' footer.
        Dim heute As String = Today.ToLongDateString
        Dim uname As String = GlobalModGiro.KontoName

        With tabPersonen

            ' Switches the grid to a white, borderless look without column 0 for printing. Every
            ' exit path restores the screen look.
            .Styles.Fixed.BackColor = Color.White
            .Styles.Alternate.BackColor = Color.White

            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            .Cols(0).Visible = False
            ' Sizes only columns 1 to 6 for the page, with a padding of 6.
            .AutoSizeCols(1, 6, 6)
            Dim prDoc As System.Drawing.Printing.PrintDocument = .PrintParameters.PrintDocument

            ' On Cancel the screen look is restored before leaving, because the print settings
            ' were already applied above.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                ' lr, lg, lb and Border hold the screen colour and border that are restored here.
                .Styles.Alternate.BackColor = Color.FromArgb(lr, lg, lb)
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .BorderStyle = Border
                .Cols(0).Visible = True
                Exit Sub
            End If
            ' Page margins are in hundredths of an inch: 150 is 1.5 inches on the left, 200 is 2
            ' on top and 120 is 1.2 at the bottom.
            prDoc.PrinterSettings = PrintDialog1.PrinterSettings

            With prDoc.DefaultPageSettings 'PageSettings
                .Landscape = False
                .Margins.Left = 150
                .Margins.Top = 200
                .Margins.Bottom = 120
            End With
            ' The footer font comes from tFont and tFSize and applies to the account-name footer.
            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
            ' "Personen" is the document name; the flags show the print preview and the print
            ' dialog before output.
            .PrintGrid("Personen", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, heute, uname)

            ' Restores the screen colours, border and column 0, the same as the Cancel branch
            ' above.
            .Styles.Alternate.BackColor = Color.FromArgb(lr, lg, lb)
            .Styles.Fixed.BackColor = Color.WhiteSmoke
            .BorderStyle = Border
            .Cols(0).Visible = True
        End With

    End Sub


End Class
