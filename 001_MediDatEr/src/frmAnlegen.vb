' Manages the user accounts of a medical data program. Each user is one ".vrm" file in the
' Benutzer folder, holding name, height, birthday and sex, plus several ".dat" files named after
' the user. On load the form picks the storage folder, fills the list box with the ".vrm" file
' names and loads the first entry. Clicking an entry loads that user, and the new, rename and
' delete buttons create, rename or remove the ".vrm" file together with the matching data files
' and reports folder. The chosen user travels through shared module variables (AuswKonto,
' KontoName and the Pfad paths), which btnStart_Click sets from KontoName before hiding this form
' and showing frmMediDatErf; edit flags set by the key and focus handlers decide whether it first
' asks to save, and Timer1 flashes either the start button or the save-new-user button.
Imports System.IO

Public Class frmAnlegen
    ''' <summary>
    ''' Toggles between 0 and 1 on each Timer1 tick, so consecutive ticks alternate the colour or
    ''' image being flashed.
    ''' </summary>
    Dim Temp As Short
    ''' <summary>
    ''' Set once a key is typed into the name box in new-user mode; together with a non-empty name
    ''' it keeps the save-new-user button visible when the name box loses focus.
    ''' </summary>
    Dim newKonto As Boolean = False
    ''' <summary>
    ''' True while the form is in new-user mode (no accounts yet, or after btnNewKonto); keystrokes
    ''' in the name box then reveal the save-new-user button instead of enabling rename.
    ''' </summary>
    Dim NeuAnlegen As Boolean = False
    ''' <summary>
    ''' blink picks what Timer1 flashes (the start button when True, the save-new-user image when
    ''' False); ed, edG and feldEd mark edits to height, sex and birthday; newDs marks a user not
    ''' yet saved; Save marks changes btnStart_Click should offer to store, and SaveBenutzer clears
    ''' Save, ed and edG.
    ''' </summary>
    Dim blink, ed, edG, newDs, Save, feldEd As Boolean

    ''' <summary>
    ''' Brings the form forward whenever it is activated and focuses the start button when it is
    ''' enabled, so Enter opens the selected user.
    ''' </summary>
    Private Sub frmAnlegen_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Show()
        If btnStart.Enabled = True Then
            btnStart.Focus()
        End If
    End Sub

    ''' <summary>
    ''' AuswKonto keeps the list text with its ".vrm" extension, which LadeBenutzer appends to
    ''' PfadKonten, while KontoName drops the extension for display and for building data file
    ''' names. The age and birthday boxes are cleared first because LadeBenutzer only fills them
    ''' when the stored birthday is usable. blink is set so Timer1 flashes the start button.
    ''' </summary>
    Private Sub lstKto_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstKto.MouseClick
        ' Get the index of the selected item in the list.
        ' Die Variable für Absender auf die Dateiname des angeklickten Eintrages setzen
        ' den Text ohne die Buchstaben .dat im Variable für Absender schreiben

        AuswKonto = lstKto.SelectedItem
        KontoName = Path.GetFileNameWithoutExtension(PfadKonten & AuswKonto)

        txtAlter.Text = ""
        txtGebTag.Text = ""
     
        Call LadeBenutzer()

        lblBenutzer.Text = KontoName
        txtNewBenutzer.Text = KontoName
        NeuAnlegen = False
        btnUmbenennen.Enabled = True
        blink = True
        Timer1.Start()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the account file PfadKonten &amp; AuswKonto, so AuswKonto must still carry the ".vrm"
    ''' extension. The four Input calls must follow the order SaveBenutzer writes: name, height,
    ''' birthday, sex. When the file is missing only the locals stay empty; xGroesse and Geschlecht
    ''' keep whatever values they already held and are shown as such.
    ''' </summary>
    Private Sub LadeBenutzer()
        ' die Benutzerdaten aus der Datei in den Controllen der Form anzeigen

        Dim intFileNo As Integer
        Dim nameBenutzer As String = ""
        Dim gebTag As String
        Dim pfadDatei As String
        gebTag = ""

        pfadDatei = PfadKonten & AuswKonto

        Try
            intFileNo = FreeFile()

            If My.Computer.FileSystem.FileExists(pfadDatei) Then
                FileOpen(intFileNo, pfadDatei, OpenMode.Input)
                Input(intFileNo, nameBenutzer)
                ' xGroesse and Geschlecht are shared variables, so the loaded height and sex
                ' remain set after this method returns.
                Input(intFileNo, xGroesse)
                Input(intFileNo, gebTag)
                Input(intFileNo, Geschlecht)
                FileClose(intFileNo)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Datei " & pfadDatei, "Fehler", _
        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' A valid birthday fills the birthday box, the shared GlobalModGiro.gebTag (qualified
        ' because the local gebTag hides it) and the age computed by ExactAge; xAlter then takes
        ' the age back from the text box.
        If IsDate(gebTag) Then
            txtGebTag.Text = gebTag
            GlobalModGiro.gebTag = gebTag
            txtAlter.Text = ExactAge(CDate(gebTag)).ToString
            xAlter = CInt(txtAlter.Text)
        Else
            ' Otherwise a value shorter than three characters goes into the age box; an empty
            ' birthday thus clears it, and longer non-date text is ignored.
            If gebTag.Length < 3 Then
                txtAlter.Text = gebTag.ToString
            End If
        End If

        txtGroesse.Text = xGroesse

        ' Only "W" selects index 1; any other stored value, including an empty one, shows index 0,
        ' which cboGeschl_DropDownClosed maps to "M".
        If Geschlecht = "W" Then
            cboGeschl.SelectedIndex = 1
        Else
            cboGeschl.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Writes the account file named after the text in the name box, not after KontoName, so that
    ''' box must hold the wanted name. Save, ed and edG are cleared first, so btnStart_Click will
    ''' not ask again. OpenMode.Output replaces any existing file with the single WriteLine record,
    ''' whose fields LadeBenutzer reads back in the same order.
    ''' </summary>
    Private Sub SaveBenutzer()
        Dim intFileNo As Integer
        Dim pfadDatei, gebTag As String
        gebTag = ""

        Save = False
        edG = False
        ed = False

        ' A birthday that is not a valid date is stored as an empty string, which LadeBenutzer
        ' later shows as an empty age.
        If IsDate(txtGebTag.Text) Then
            gebTag = txtGebTag.Text
        End If

        ' Non-numeric height text leaves xGroesse at its previous value instead of storing the
        ' text.
        If IsNumeric(txtGroesse.Text) Then
            xGroesse = CInt(txtGroesse.Text)
        End If

        pfadDatei = PfadKonten & txtNewBenutzer.Text & ".vrm"
        intFileNo = FreeFile()
        Try
            FileOpen(intFileNo, (pfadDatei), OpenMode.Output)
            WriteLine(intFileNo, txtNewBenutzer.Text, xGroesse, gebTag, Geschlecht)
            FileClose(intFileNo)


        Catch ex As Exception
            MessageBox.Show("Fehler beim Schreiben der Datei " & pfadDatei & ex.Message, "Fehler", _
        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an account from the name box. It stops the flashing, refuses an empty name or one
    ''' whose ".vrm" file already exists, sets KontoName and every data path from the name, and
    ''' writes the file with SaveBenutzer. It then rebuilds the list and reselects the new entry.
    ''' Height, age and sex are enabled only now, because new-user mode keeps them disabled until an
    ''' account file exists.
    ''' </summary>
    Private Sub btnSaveNewKonto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveNewKonto.Click

        Dim pfadKonto As String
        Dim zeile As String
        Timer1.Stop()
        Timer1.Enabled = False

        ' Checked before any path is built, since an empty name would yield a file called just
        ' ".vrm" in the accounts folder.
        If txtNewBenutzer.Text = "" Then
            MessageBox.Show("Geben Sie einen Benutzer-Namen ein! ", "Benutzer anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNewBenutzer.Focus()
            Exit Sub
        End If

        Try
            pfadKonto = PfadKonten & txtNewBenutzer.Text & ".vrm"

            ' Leaving here keeps the existing account file from being replaced by SaveBenutzer,
            ' which opens its file for Output.
            If My.Computer.FileSystem.FileExists(pfadKonto) Then
                MessageBox.Show("Ein Benutzer mit dem Namen " & _
                                ControlChars.CrLf & pfadKonto & ControlChars.CrLf & _
                                "existiert bereits!" & ControlChars.CrLf & _
                                "Ändern Sie den Namen oder löschen Sie zuerst den vorhandenen Benutzer", _
                                "Benutzer anlegen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Anlage Benutzer  " & ex.Message, "Fehler", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

  
        ' Example: the name "Muster" gives KontoName "Muster", the account file "Muster.vrm" and
        ' data files such as "MusterBlutdruck.dat", all inside PfadKonten.
        KontoName = txtNewBenutzer.Text
        btnNewKonto.Enabled = True : btnNewKonto.Visible = True

        ' ------------------  neue Dateinamen Plus Datenverzeichnis vergeben
        PfadTabelle = PfadKonten & KontoName & "Blutdruck.dat"
        PfadTabBlutw = PfadKonten & KontoName & "Laborwerte.dat"
        PfadMedik = PfadKonten & KontoName & "Medikamentenplan.dat"
        PfadMedikPlus = PfadKonten & KontoName & "MedikamentenplanPlus.dat"
        PfadNiere = PfadKonten & KontoName & "NierenWerte.dat"
        PfadTabDiabetes = PfadKonten & KontoName & "DiabetesWerte.dat"
        PfadTabZucker = PfadKonten & KontoName & "ZuckerWerte.dat"
        PfadTabHbA1c = PfadKonten & KontoName & "HbA1cWerte.dat"
        PfadDatBank = PfadKonten & KontoName & ".vrm"

        Call SaveBenutzer()

        ' die Liste mit alle Benutzernamen in der Listbox anzeigen
        Dim kontoZeile, konto As String
        ' The list is refilled from disk, so it shows exactly the ".vrm" files present, each as a
        ' bare file name with extension.
        lstKto.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                    (PfadKonten, FileIO.SearchOption.SearchTopLevelOnly, "*.vrm")

            kontoZeile = Path.GetFileName(foundFile)

            lstKto.Items.Add(kontoZeile)

        Next

        ' den zuletzt gespeicherten Benutzer wieder auswählen
        konto = KontoName & ".vrm"

        ' Each assignment to SelectedIndex moves the selection, so the loop stops on the entry
        ' equal to konto; if none matches, the last entry stays selected.
        If lstKto.Items.Count > 0 Then
            lstKto.Enabled = True
            For i As Short = 0 To lstKto.Items.Count - 1
                lstKto.SelectedIndex = i
                If konto = lstKto.SelectedItem Then
                    Exit For
                End If
            Next
            btnDelete.Enabled = True
        End If

        If lstKto.SelectedIndex >= 0 Then
            auswIndex = lstKto.SelectedIndex
        End If

        lblBenutzer.Text = KontoName
        txtNewBenutzer.Text = KontoName
        btnStart.Enabled = True
        btnDelete.Enabled = True
        btnUmbenennen.Enabled = True

        blink = True
        Timer1.Start()

        txtGroesse.Enabled = True
        txtAlter.Enabled = True
        cboGeschl.Enabled = True

        zeile = "HINWEIS: " & ControlChars.CrLf & _
                "Optional können Sie jetzt noch das Alter, die Körpergröße und das Geschlecht eingeben." & ControlChars.CrLf & _
                "(Wird zur Berechnung des BMI benötigt)"

        MessageBox.Show(zeile, "Neuen Benutzer speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' newDs is cleared so btnStart_Click no longer treats this user as unsaved, and the save
        ' button stays hidden until new-user mode is entered again.
        newDs = False
        btnStart.Focus()
        NeuAnlegen = False
        btnSaveNewKonto.Visible = False
    End Sub

    ''' <summary>
    ''' Closes this form and then ends the whole application, so cancelling here never reaches the
    ''' data entry form.
    ''' </summary>
    Private Sub btnAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbruch.Click
        Me.Close()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Enter moves on to the height box without inserting a key; any other key marks the name as
    ''' changed for btnStart_Click.
    ''' </summary>
    Private Sub txtNewBenutzer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewBenutzer.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtGroesse.Focus()
        Else
            Save = True
        End If
    End Sub

    ''' <summary>
    ''' The characters listed below are dropped by replacing them with ChrW(0), because the typed
    ''' name becomes part of every file name of the account.
    ''' </summary>
    Private Sub txtNewBenutzer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewBenutzer.KeyPress

        If "\/<>*?:;,|".Contains(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        End If

        ' In new-user mode typing reveals the save-new-user button and disables the new-user
        ' button; otherwise it only re-enables rename while an entry is selected. The timer
        ' restarts either way, flashing whatever blink currently points to.
        If NeuAnlegen Then
            btnSaveNewKonto.Visible = True
            btnNewKonto.Enabled = False
            newKonto = True
            Save = True
        Else
            If lstKto.SelectedItems.Count > 0 Then
                btnUmbenennen.Enabled = True
                lstKto.Enabled = True
            End If
        End If
        Timer1.Start()

    End Sub


    ''' <summary>
    ''' The save-new-user button stays shown only if a name was typed in new-user mode (newKonto)
    ''' and the box is not empty.
    ''' </summary>
    Private Sub txtNewBenutzer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBenutzer.LostFocus
        If txtNewBenutzer.Text <> "" And newKonto Then
            btnSaveNewKonto.Visible = True
        Else
            btnSaveNewKonto.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Capitalises the name while its first character is typed: StrConv with vbProperCase runs only
    ''' when the caret is at position 0 or 1, so "m" becomes "M" and later characters stay as typed.
    ''' Setting .Text raises TextChanged again, which the Static IsRunning flag turns into an
    ''' immediate exit, and the caret is put back because replacing Text would move it.
    ''' </summary>
    Private Sub txtNewBenutzer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBenutzer.TextChanged
        Static IsRunning As Boolean
        If IsRunning Then Exit Sub
        With txtNewBenutzer
            Dim CursorPosition As Integer = .SelectionStart

            If CursorPosition > 1 Then
                Exit Sub
            End If

            IsRunning = True

            .Text = StrConv(.Text, vbProperCase) ' Titel

            .SelectionStart = CursorPosition
            IsRunning = False
        End With

    End Sub

    ''' <summary>
    ''' Each tick flips Temp, so ticks alternate two states: with blink True the start button
    ''' background switches between PaleGreen and WhiteSmoke; otherwise the save-new-user button
    ''' switches between the images of btnImg2 and btnImg1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If blink Then
            If Temp = 0 Then
                btnStart.BackColor = Color.PaleGreen
                Temp = 1
            ElseIf Temp = 1 Then
                btnStart.BackColor = Color.WhiteSmoke
                Temp = 0
            End If
        Else

            If Temp = 0 Then
                btnSaveNewKonto.Image = btnImg2.Image
                Temp = 1
            ElseIf Temp = 1 Then
                btnSaveNewKonto.Image = btnImg1.Image
                Temp = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected account after confirmation: the ".vrm" file, every per-user data file
    ''' that exists and, after a second confirmation, the reports folder. Answering No to the first
    ''' question leaves before the list is rebuilt. Afterwards the list is reread from disk. If it
    ''' is empty, the shared paths and fields are reset and the form returns to new-user mode;
    ''' otherwise the first entry is selected and loaded.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim dbFile, delKonto, Plus, berichtPath As String

        ' With an empty list there is nothing to delete, so the list is disabled and the method
        ' ends here.
        If lstKto.Items.Count > 0 Then
            lstKto.Enabled = True
            AuswKonto = lstKto.SelectedItem
        Else
            lstKto.Enabled = False
            Exit Sub
        End If

        Timer1.Stop()

        Try
            dbFile = PfadKonten & AuswKonto

            ' If the ".vrm" file is already gone, no question is asked and nothing is deleted, but
            ' the list is still rebuilt below.
            If My.Computer.FileSystem.FileExists(dbFile) Then  ' datei wurde gefunden

                If MessageBox.Show("Soll der Benutzer [" & Path.GetFileNameWithoutExtension(AuswKonto) & "] wirklich gelöscht werden?" & _
                                    ControlChars.CrLf & "Alle Daten zu diesem Benutzer gehen dabei verloren.", _
                                    "Benutzer löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

                    Kill((dbFile)) ' Benutzer-Datei löschen

                    ' The four characters of ".vrm" are cut off: for "Muster.vrm" Len gives 10 and
                    ' Plus becomes 6, the length passed to Links.
                    Plus = Len(AuswKonto)
                    Plus -= 4
                    ' The data files are found through KontoName, which is set to the selected
                    ' entry here: a selection made with the keyboard does not load that user.
                    KontoName = Links(AuswKonto, CInt(Plus))
                    delKonto = PfadKonten & KontoName & "Blutdruck.dat"

                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Blutdruck datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "Laborwerte.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Laborwerte datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "NierenWerte.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Nierenwerte datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "Medikamentenplan.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Medikamentenplan datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "DiabetesWerte.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Diabeteswerte datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "ZuckerWerte.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' Zuckerwerte datei löschen
                    End If

                    delKonto = PfadKonten & KontoName & "HbA1cWerte.dat"
                    If My.Computer.FileSystem.FileExists(delKonto) Then
                        Kill((delKonto)) ' HbA1c datei löschen
                    End If
                    ' These files lie outside the plain PfadKonten pattern: the second medication
                    ' plan, and the weight and appointment files kept in the Gewicht and Termine
                    ' subfolders of PfadUser with a "-" before the suffix.
                    For Each delKonto In {PfadKonten & KontoName & "MedikamentenplanPlus.dat", PfadUser & "Gewicht\" & KontoName & "-Gewicht.dat", PfadUser & "Termine\" & KontoName & "-Termine.dat"}
                        If My.Computer.FileSystem.FileExists(delKonto) Then Kill((delKonto))
                    Next

                    ' Reports live in a folder named "Berichte-" plus the user name under
                    ' PfadUser; DeleteAllContents removes it with everything inside.
                    If MessageBox.Show("Sollen vorhandene Berichte ebenfalls gelöscht werden?", "Berichte löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        berichtPath = PfadUser & "Berichte-" & KontoName

                        If My.Computer.FileSystem.DirectoryExists(berichtPath) Then
                            My.Computer.FileSystem.DeleteDirectory(berichtPath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        End If
                    End If
                Else
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            ' A failing deletion skips the remaining ones, yet execution falls through to the list
            ' refresh, so the list reflects the files still on disk.
            MessageBox.Show("Fehler bei Löschen Benutzer  " & ex.Message, "Fehler", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' die Liste mit alle Benutzernamen in der Listbox anzeigen
        Dim kontoZeile As String
        lstKto.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                    (PfadKonten, FileIO.SearchOption.SearchTopLevelOnly, "*.vrm")

            kontoZeile = Path.GetFileName(foundFile)

            lstKto.Items.Add(kontoZeile)
        Next

        ' With no account left, all shared paths and names are emptied so they no longer point at
        ' the deleted user's files, and the form switches to new-user mode.
        If lstKto.Items.Count = 0 Then
            lstKto.Enabled = False
            AuswKonto = ""
            KontoName = ""
            PfadDatBank = ""
            PfadTabelle = ""
            PfadTabBlutw = ""
            PfadTabDiabetes = ""
            PfadTabZucker = ""
            PfadTabHbA1c = ""
            PfadNiere = ""
            PfadMedik = ""
            PfadMedikPlus = ""
            txtNewBenutzer.Text = ""
            lblBenutzer.Text = ""
            txtGroesse.Text = ""
            txtAlter.Text = ""

            Label1.Text = "Legen Sie zuerst einen Benutzer an!" & ControlChars.CrLf
            Label1.Text &= "Geben Sie dafür im Eingabe-Feld einen Benutzernamen ein klicken Sie anschließend auf den Button" & ControlChars.CrLf
            Label1.Text &= "[Neuen Benutzer speichern]" & ControlChars.CrLf
            btnNewKonto.Visible = False
            txtNewBenutzer.Enabled = True
            txtNewBenutzer.Focus()
            NeuAnlegen = True
            btnDelete.Enabled = False
            btnUmbenennen.Enabled = False

        Else
            ' Otherwise the first remaining account is selected and loaded the same way as in
            ' frmAnlegen_Load.
            lstKto.Enabled = True
            lstKto.SelectedIndex = 0
            AuswKonto = lstKto.SelectedItem
            KontoName = Path.GetFileNameWithoutExtension(PfadKonten & AuswKonto)
            Call LadeBenutzer()
            lblBenutzer.Text = KontoName
            txtNewBenutzer.Text = KontoName
            btnNewKonto.Visible = True
            txtNewBenutzer.Enabled = False
            btnStart.Enabled = True
            btnDelete.Enabled = True
            btnUmbenennen.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Puts the form into new-user mode. It stops the timer, empties every shared path, name and
    ''' personal value, and disables height, age and sex until btnSaveNewKonto_Click has written the
    ''' file. NeuAnlegen and newDs are set, so typing in the name box reveals the save button and
    ''' btnStart_Click treats the user as unsaved.
    ''' </summary>
    Private Sub btnNewKonto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewKonto.Click

        Dim zeile As String

        Timer1.Stop()
        AuswKonto = ""
        KontoName = ""
        PfadDatBank = ""
        PfadTabelle = ""
        PfadTabBlutw = ""
        PfadTabDiabetes = ""
        PfadTabZucker = ""
        PfadTabHbA1c = ""
        PfadNiere = ""
        PfadMedik = ""
        PfadMedikPlus = ""
        txtNewBenutzer.Text = ""
        lblBenutzer.Text = ""
        txtGroesse.Text = ""
        txtAlter.Text = ""
        ' gebTag here is not a local, unlike in LadeBenutzer, so this clears the shared birthday.
        txtGebTag.Text = "" : gebTag = ""
        cboGeschl.SelectedIndex = -1 : Geschlecht = ""
        xAlter = 0
        xGroesse = 0
        txtGroesse.Enabled = False
        txtAlter.Enabled = False
        cboGeschl.Enabled = False
        ' Index -1 removes the list selection, so the start and rename buttons report that no user
        ' is selected until a new one is saved.
        lstKto.SelectedIndex = -1

        zeile = "Geben Sie einen Benutzer-Namen ein! "
        MessageBox.Show(zeile, "Benutzer anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)

        NeuAnlegen = True
        txtNewBenutzer.Enabled = True
        newDs = True
        txtNewBenutzer.Focus()

    End Sub

    ''' <summary>
    ''' A backup is started only while a list entry is selected; otherwise the user is told to
    ''' create one.
    ''' </summary>
    Private Sub btnSicherung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSicherung.Click
        If lstKto.SelectedItems.Count = 0 Then
            MessageBox.Show("Es ist kein Benutzer in der Liste vorhanden!" & ControlChars.CrLf & _
                                 "Legen Sie einen Benutzer an.", "Sicherungskopie erstellen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            BenutzerSichern()
        End If
    End Sub

    ''' <summary>
    ''' Renames the selected account to the name held in the shared nameUmb once frmUmbenennen
    ''' closes with anything but Cancel. Old file names come from the list entry; new ones are bare
    ''' file names, because My.Computer.FileSystem.RenameFile and RenameDirectory take only the new
    ''' name and keep the folder. The reports folder is renamed first, then the ".vrm" file and each
    ''' data file that exists; an error while renaming ends the method before the list is refreshed.
    ''' </summary>
    Private Sub btnUmbenennen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUmbenennen.Click

        Dim neuBenutzer As frmUmbenennen
        Dim dbFile, neuenDbFile, nenMedik, nenMedikPlus, nenNiere As String
        Dim nenBlutw, nenTabDiabetes, nenTabZucker, nenTabHbA1c As String
        Dim oldBenutzer, nenBenutzer, dummy, BerichtPath As String

        If lstKto.SelectedItems.Count = 0 Then
            dummy = "Es ist kein Benutzer in der Liste ausgewählt!" & ControlChars.CrLf
            dummy &= "Wählen Sie zuerst einen Benutzer aus der Liste aus"
            MessageBox.Show(dummy, "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If lblBenutzer.Text = "" Then
                dummy = "Das Feld Benutzer-Name ist leer!" & ControlChars.CrLf
                dummy &= "Geben Sie einen Benutzer-Namen ein"
                MessageBox.Show(dummy, "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        Timer1.Stop()

        neuBenutzer = New frmUmbenennen
        If neuBenutzer.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Checked again after the dialog, because the selection tells which files to rename.
        If lstKto.SelectedIndex = -1 Then
            dummy = "Es ist kein Benutzer in der Liste ausgewählt!" & ControlChars.CrLf
            dummy &= "Wählen Sie zuerst ein Benutzer aus der Liste aus"
            MessageBox.Show(dummy, "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        oldBenutzer = ""

        If lstKto.SelectedIndex <> -1 Then
            AuswKonto = lstKto.SelectedItem
        End If

        ' Datei - Endung abtrennen 
        Dim Pos As Short

        ' Four characters are removed to drop ".vrm": "Muster.vrm" gives Pos 6, which is passed to
        ' Links so AuswKonto keeps only the bare name from here on.
        Pos = AuswKonto.Length
        Pos -= 4
        AuswKonto = Links(AuswKonto, Pos)

        ' alle Datei-Pfade und Namen vergeben
        ' They come from the selected entry, AuswKonto: a selection made with the keyboard does not
        ' load that user into KontoName.
        nenBenutzer = PfadKonten & AuswKonto & "Blutdruck.dat"
        nenBlutw = PfadKonten & AuswKonto & "Laborwerte.dat"
        nenNiere = PfadKonten & AuswKonto & "NierenWerte.dat"
        nenMedik = PfadKonten & AuswKonto & "Medikamentenplan.dat"
        nenMedikPlus = PfadKonten & AuswKonto & "MedikamentenplanPlus.dat"
        nenTabDiabetes = PfadKonten & AuswKonto & "DiabetesWerte.dat"
        nenTabZucker = PfadKonten & AuswKonto & "ZuckerWerte.dat"
        nenTabHbA1c = PfadKonten & AuswKonto & "HbA1cWerte.dat"
        dbFile = PfadKonten & AuswKonto & ".vrm"
        BerichtPath = PfadUser & "Berichte-" & AuswKonto

        Try
            ' If a ".vrm" file for the new name already exists the rename is refused, so no other
            ' account file is overwritten.
            oldBenutzer = PfadKonten & nameUmb & ".vrm"

            If My.Computer.FileSystem.FileExists(oldBenutzer) Then
                MessageBox.Show("Ein Benutzer mit dem Namen " & _
                                ControlChars.CrLf & nameUmb & ControlChars.CrLf & _
                                "existiert bereits!" & ControlChars.CrLf & _
                                "Ändern Sie zuerst den Benutzer-Namen.", "Benutzer anlegen", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Benutzer umbennen " & ex.Message, "Fehler", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' neue Dateinamen Plus Datenverzeichnis vergeben
        PfadTabelle = nameUmb & "Blutdruck.dat"
        PfadTabBlutw = nameUmb & "Laborwerte.dat"
        PfadTabDiabetes = nameUmb & "DiabetesWerte.dat"
        PfadTabZucker = nameUmb & "ZuckerWerte.dat"
        PfadTabHbA1c = nameUmb & "HbA1cWerte.dat"
        PfadMedik = nameUmb & "Medikamentenplan.dat"
        PfadMedikPlus = nameUmb & "MedikamentenplanPlus.dat"
        PfadNiere = nameUmb & "NierenWerte.dat"
        PfadDatBank = nameUmb & ".vrm"
       
        ' Berichte Ordnername ändern
        Try
            Dim neuerPfadName As String

            neuerPfadName = "Berichte-" & nameUmb

            ' Example: renaming "Muster" to "Neu" turns the folder "Berichte-Muster" under
            ' PfadUser into "Berichte-Neu" in the same place. A failure here ends the method
            ' before any file is renamed.
            If System.IO.Directory.Exists(BerichtPath) Then
               
                My.Computer.FileSystem.RenameDirectory(BerichtPath, neuerPfadName)

            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Benutzer  umbennennen" & ex.Message, "Fehler", _
             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' alle Dateien umbenennen
        neuenDbFile = nameUmb & ".vrm"
        Try
            ' Missing files are skipped, so an account with only some of its data files still
            ' renames without error.
            If My.Computer.FileSystem.FileExists(dbFile) Then
                My.Computer.FileSystem.RenameFile(dbFile, neuenDbFile)
            End If

            If My.Computer.FileSystem.FileExists(nenBenutzer) Then
                My.Computer.FileSystem.RenameFile(nenBenutzer, PfadTabelle)
            End If

            If My.Computer.FileSystem.FileExists(nenBlutw) Then
                My.Computer.FileSystem.RenameFile(nenBlutw, PfadTabBlutw)
            End If

            If My.Computer.FileSystem.FileExists(nenMedik) Then
                My.Computer.FileSystem.RenameFile(nenMedik, PfadMedik)
            End If

            If My.Computer.FileSystem.FileExists(nenMedikPlus) Then
                My.Computer.FileSystem.RenameFile(nenMedikPlus, PfadMedikPlus)
            End If

            If My.Computer.FileSystem.FileExists(nenNiere) Then
                My.Computer.FileSystem.RenameFile(nenNiere, PfadNiere)
            End If

            If My.Computer.FileSystem.FileExists(nenTabDiabetes) Then
                My.Computer.FileSystem.RenameFile(nenTabDiabetes, PfadTabDiabetes)
            End If

            If My.Computer.FileSystem.FileExists(nenTabZucker) Then
                My.Computer.FileSystem.RenameFile(nenTabZucker, PfadTabZucker)
            End If

            If My.Computer.FileSystem.FileExists(nenTabHbA1c) Then
                My.Computer.FileSystem.RenameFile(nenTabHbA1c, PfadTabHbA1c)
            End If
            ' The weight and appointment files are named "<name>-Gewicht.dat" and
            ' "<name>-Termine.dat" in subfolders of PfadUser; the loop value supplies both the
            ' folder and the suffix.
            For Each dummy In {"Gewicht", "Termine"}
                If My.Computer.FileSystem.FileExists(PfadUser & dummy & "\" & AuswKonto & "-" & dummy & ".dat") Then My.Computer.FileSystem.RenameFile(PfadUser & dummy & "\" & AuswKonto & "-" & dummy & ".dat", nameUmb & "-" & dummy & ".dat")
            Next

        Catch ex As Exception
            MessageBox.Show("Fehler bei Benutzer  umbennennen" & ex.Message, "Fehler", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' KontoName and the displayed name change only after every rename succeeded; after a
        ' rename error the form still shows the old name.
        KontoName = nameUmb : lblBenutzer.Text = nameUmb : txtNewBenutzer.Text = nameUmb

        ' die Liste mit alle Benutzernamen in der Listbox anzeigen
        Dim kontoZeile As String
        lstKto.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                    (PfadKonten, FileIO.SearchOption.SearchTopLevelOnly, "*.vrm")

            kontoZeile = Path.GetFileName(foundFile)

            lstKto.Items.Add(kontoZeile)

        Next

        ' den umbenannten Benutzer wieder auswählen

        If lstKto.Items.Count > 0 Then

            ' PfadDatBank now holds just the new file name, e.g. "Neu.vrm", the same form as the
            ' list entries, so the loop stops on the renamed account.
            For i As Short = 0 To lstKto.Items.Count - 1
                lstKto.SelectedIndex = i
                If PfadDatBank = lstKto.SelectedItem Then
                    Exit For
                End If
            Next
            btnDelete.Enabled = True
            btnUmbenennen.Enabled = True
        End If
        btnStart.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens the selected account in frmMediDatErf. Pending edits (Save) are offered for saving
    ''' first; for an unsaved new user the save goes through btnSaveNewKonto_Click and the method
    ''' ends, so the user must click again to open. It then checks that an entry is selected and a
    ''' name is shown, rebuilds every shared data path from KontoName with PfadKonten, records the
    ''' list position and the name, and hides this form.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim zeile As String
        blink = False
        Timer1.Enabled = False

        ' ------------------
        If Save Then
            Save = False
            If newDs Then
                newDs = False
                If MessageBox.Show("Sollen der neue Benutzer gespeichert werden?", "Benutzerdaten speichern", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    zeile = "HINWEIS: " & ControlChars.CrLf & _
                        "Optional können Sie jetzt noch das Alter, die Körpergröße und das Geschlecht eingeben." & ControlChars.CrLf & _
                        "(Wird zur Berechnung des BMI benötigt)"
                    MessageBox.Show(zeile, "Neuen Benutzer speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    btnSaveNewKonto_Click(Nothing, Nothing)
                    Exit Sub
                End If

            Else
                If MessageBox.Show("Sollen die Änderungen gespeichert werden?", "Benutzerdaten speichern", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Call SaveBenutzer()
                End If
            End If

        End If

        If lstKto.SelectedItems.Count = 0 Then
            MessageBox.Show("Es ist kein Benutzer in der Liste ausgewählt!" & ControlChars.CrLf & _
                                "Wählen Sie zuerst ein Benutzer aus der Liste aus" & ControlChars.CrLf & _
                                "oder legen Sie einen neuen Benutzer an.", "Benutzer öffnen", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If lblBenutzer.Text = "" Then
                MessageBox.Show("Das Feld Benutzer-Name ist leer!" & ControlChars.CrLf & _
                                    "Wählen Sie zuerst ein Benutzer aus der Liste aus" & ControlChars.CrLf & _
                                    "oder legen Sie einen neuen Benutzer an.", "Benutzer öffnen", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        NeuAnlegen = False

        ' AuswKonto is set to KontoName without the ".vrm" extension, unlike in the list-driven
        ' handlers, where it keeps the extension.
        AuswKonto = KontoName

        PfadTabelle = PfadKonten & KontoName & "Blutdruck.dat"
        PfadTabBlutw = PfadKonten & KontoName & "Laborwerte.dat"
        PfadMedik = PfadKonten & KontoName & "Medikamentenplan.dat"
        PfadMedikPlus = PfadKonten & KontoName & "MedikamentenplanPlus.dat"
        PfadNiere = PfadKonten & KontoName & "NierenWerte.dat"
        PfadTabDiabetes = PfadKonten & KontoName & "DiabetesWerte.dat"
        PfadTabZucker = PfadKonten & KontoName & "ZuckerWerte.dat"
        PfadTabHbA1c = PfadKonten & KontoName & "HbA1cWerte.dat"

        PfadDatBank = PfadKonten & KontoName & ".vrm"

        If lstKto.Items.Count > 0 Then
            If lstKto.SelectedIndex >= 0 Then
                auswIndex = lstKto.SelectedIndex
            End If
        End If

        nBenutzer = lblBenutzer.Text

        Me.Hide()
        frmMediDatErf.Show()

    End Sub


    ''' <summary>
    ''' A non-numeric entry is replaced by a single space after a message; a number is copied into
    ''' xGroesse. Save is raised only when a key was typed in the box (ed) and the user is not a new
    ''' one, since a new user is saved through btnSaveNewKonto_Click.
    ''' </summary>
    Private Sub txtGroesse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroesse.LostFocus

        If Not IsNumeric(txtGroesse.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGroesse.Text = " "
        Else
            If txtGroesse.Text = "" Or txtGroesse.Text = Nothing Then
                txtGroesse.Text = "0"
            End If

            If IsNumeric(txtGroesse.Text) Then
                xGroesse = CInt(txtGroesse.Text)
            Else
                txtGroesse.Text = " "
            End If

            If ed And Not newDs Then
                Save = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the box selects its whole content, so typing replaces the old height.
    ''' </summary>
    Private Sub txtGroesse_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGroesse.MouseClick
        txtGroesse.SelectionStart = 0
        txtGroesse.SelectionLength = txtGroesse.TextLength
    End Sub
    ''' <summary>
    ''' Entering the box by keyboard selects everything as well, matching the mouse click handler.
    ''' </summary>
    Private Sub txtGroesse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroesse.GotFocus
        txtGroesse.SelectionStart = 0
        txtGroesse.SelectionLength = txtGroesse.TextLength
    End Sub
    ''' <summary>
    ''' Enter jumps to the age box; other keys mark the height as edited.
    ''' </summary>
    Private Sub txtGroesse_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGroesse.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtAlter.Focus()
        Else
            ed = True
        End If
    End Sub
    ''' <summary>
    ''' Only Backspace (8), minus (45) and the digits 0 to 9 (48 to 57) reach the box; e.Handled
    ''' discards every other character. ed is set for every key, including discarded ones.
    ''' </summary>
    Private Sub txtGroesse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroesse.KeyPress

        Select Case Asc(e.KeyChar)
            Case 8, 45, 48 To 57
            Case Else
                e.Handled = True '  auf Ignorieren des übergebenen Zeichens setzen
        End Select
        ed = True
    End Sub

    ''' <summary>
    ''' Index 0 stands for "M"; any other index, including none selected, gives "W". The change is
    ''' flagged in edG, which cboGeschl_LostFocus turns into Save.
    ''' </summary>
    Private Sub cboGeschl_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGeschl.DropDownClosed
        If cboGeschl.SelectedIndex = 0 Then
            Geschlecht = "M"
        Else
            Geschlecht = "W"
        End If
        edG = True
    End Sub
    ''' <summary>
    ''' Enter moves focus to the save-new-user button; other keys mark the sex as edited.
    ''' </summary>
    Private Sub cboGeschl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGeschl.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnSaveNewKonto.Focus()
        Else
            edG = True
        End If
    End Sub
    Private Sub cboGeschl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGeschl.LostFocus
        If edG Then
            Save = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the USB copy dialog modally; frmAnlegen_Load hides this button when the program itself
    ''' runs from a removable drive.
    ''' </summary>
    Private Sub btnCopyToUsb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyToUsb.Click
        Dim nUsb As New frmAuswahlUSB

        nUsb.ShowDialog()

    End Sub

    ''' <summary>
    ''' Enter moves to the sex box; other keys mark the birthday as edited so txtGebTag_LostFocus
    ''' processes it.
    ''' </summary>
    Private Sub txtGebTag_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGebTag.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGeschl.Focus()
        Else
            feldEd = True
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke sets feldEd, even one that Check_NumericKey rejects.
    ''' </summary>
    Private Sub txtGebTag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGebTag.KeyPress
        feldEd = True
        Call Check_NumericKey(txtGebTag, e, True, True)
    End Sub

    ''' <summary>
    ''' Processes an edited birthday once when focus leaves. Entries of six or more characters get
    ''' commas turned into dots, e.g. "1,2,1980" becomes "1.2.1980"; a valid date is reformatted as
    ''' a short date, stored in gebTag, turned into an age with ExactAge and written at once by
    ''' SaveBenutzer under the name in the name box. Shorter entries are cleared. Whenever the box
    ''' then holds no valid date, including an empty one, a message appears and focus returns to the
    ''' box.
    ''' </summary>
    Private Sub txtGebTag_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGebTag.LostFocus
        Dim gebDat As Date
        If feldEd Then
            feldEd = False
            If txtGebTag.TextLength > 5 Then
                txtGebTag.Text = Replace(txtGebTag.Text, ",", ".")
                If IsDate(txtGebTag.Text) Then
                    txtGebTag.Text = FormatDateTime(CDate(txtGebTag.Text), DateFormat.ShortDate)
                    gebDat = CDate(txtGebTag.Text)
                    gebTag = txtGebTag.Text
                    txtAlter.Text = ExactAge(gebDat).ToString
                    xAlter = ExactAge(gebDat)
                    Call SaveBenutzer()
                End If
            Else
                txtGebTag.Text = ""
            End If
        End If

        If Not IsDate(txtGebTag.Text) Then
            MessageBox.Show("Geben Sie bitte im Eingabefeld Geburtstag ein Datum ein!", "Alter ermitteln", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtGebTag.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the storage folders and fills the account list. PfadUser is "VR-MediDatEr" in the
    ''' documents folder, except when the program's drive reports DriveType.Removable, where
    ''' PfadUser becomes the program folder so the data stay on that drive. PfadKonten is PfadUser
    ''' plus "Benutzer\" in both cases and is created if missing. An empty list starts new-user
    ''' mode; otherwise the first entry is selected and loaded.
    ''' </summary>
    Private Sub frmAnlegen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        PfadUser = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Not PfadUser.EndsWith("\") Then
            PfadUser &= "\"
        End If
        PfadUser &= "VR-MediDatEr"
        If Not PfadUser.EndsWith("\") Then
            PfadUser &= "\"
        End If
        If Not System.IO.Directory.Exists(PfadUser) Then
            System.IO.Directory.CreateDirectory(PfadUser)
        End If

        pDrive = My.Application.Info.DirectoryPath

        ' GetDriveInfo receives Links(pDrive, 3); with a program folder such as "E:\Tools" that is
        ' the root "E:\". lw keeps the drive type for the check at the end of this method.
        pDrive = Links(pDrive, 3)
        Dim mDrive As IO.DriveInfo = My.Computer.FileSystem.GetDriveInfo(pDrive)

        lw = mDrive.DriveType

        If lw = IO.DriveType.Removable Then

            PfadUser = My.Application.Info.DirectoryPath
            If Not PfadUser.EndsWith("\") Then
                PfadUser &= "\"
            End If

            ' ------------  Benutzer-Unterverzeichnis schaffen
            If Not PfadUser.EndsWith("\") Then
                PfadUser &= "\"
            End If
            If Not System.IO.Directory.Exists(PfadUser) Then
                System.IO.Directory.CreateDirectory(PfadUser)
            End If
            PfadKonten = PfadUser & "Benutzer"
            If Not System.IO.Directory.Exists(PfadKonten) Then
                System.IO.Directory.CreateDirectory(PfadKonten)
            End If

            If Not PfadKonten.EndsWith("\") Then
                PfadKonten &= "\"
            End If

        End If

        ' Runs for both drive types, so PfadKonten ends with a backslash and exists regardless of
        ' what the removable branch set before.
        PfadKonten = PfadUser & "Benutzer"
        If Not PfadKonten.EndsWith("\") Then
            PfadKonten &= "\"
        End If
        
        If Not System.IO.Directory.Exists(PfadKonten) Then
            System.IO.Directory.CreateDirectory(PfadKonten)

        End If

        ' die Liste mit alle Benutzernamen in der Listbox anzeigen
        Dim kontoZeile As String
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                    (PfadKonten, FileIO.SearchOption.SearchTopLevelOnly, "*.vrm")

            kontoZeile = Path.GetFileName(foundFile)

            lstKto.Items.Add(kontoZeile)

        Next

        LabelVersion.Text = String.Format("DEMO-Version {0}", My.Application.Info.Version.ToString)

        ' With no accounts the form starts in new-user mode: newDs makes btnStart_Click treat the
        ' typed name as an unsaved user, and the personal fields stay disabled until the account
        ' file exists.
        If lstKto.Items.Count = 0 Then
            lstKto.Enabled = False
            Label1.Text = "Legen Sie zuerst einen Benutzer an!" & ControlChars.CrLf
            Label1.Text &= "Geben Sie dafür im Feld  [Benutzer - Name]  einen Benutzernamen ein." & ControlChars.CrLf &
                "Klicken Sie anschließend auf den Button:" & ControlChars.CrLf
            Label1.Text &= "[Neuen Benutzer speichern]" & ControlChars.CrLf

            newDs = True
            btnNewKonto.Visible = False
            txtNewBenutzer.Enabled = True
            txtNewBenutzer.Focus()
            NeuAnlegen = True
            btnDelete.Enabled = False
            btnUmbenennen.Enabled = False

            txtGroesse.Enabled = False
            txtAlter.Enabled = False
            cboGeschl.Enabled = False

        Else
            Label1.ForeColor = Color.SteelBlue
            Label1.Text = ControlChars.CrLf & "Wählen Sie einen Benutzer aus und klicken Sie anschließend auf den Button [Benutzer-Daten öffnen]" & ControlChars.CrLf
            Label1.Text &= "oder legen Sie einen neuen Benutzer an!"
            lstKto.Enabled = True
            lstKto.SelectedIndex = 0
            AuswKonto = lstKto.SelectedItem
            KontoName = Path.GetFileNameWithoutExtension(PfadKonten & AuswKonto)
            Call LadeBenutzer()
            lblBenutzer.Text = KontoName
            txtNewBenutzer.Text = KontoName
            btnNewKonto.Visible = True
            txtNewBenutzer.Enabled = False
            txtGroesse.Enabled = True
            txtAlter.Enabled = True
            cboGeschl.Enabled = True

            btnStart.Enabled = True
            btnDelete.Enabled = True
            btnUmbenennen.Enabled = True
        End If

        ' On a removable drive the USB copy button and Label4 are hidden.
        If lw = IO.DriveType.Removable Then

            Label4.Visible = False

            btnCopyToUsb.Visible = False

        End If

    End Sub


End Class
