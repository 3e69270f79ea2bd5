' Renames or deletes a user, where each user is a ".vrz" file in PfadKonten plus a directory of
' the same base name beside it. The shared flag BenDel, set before the form opens, picks delete
' mode or rename mode; Load and Activated adapt the controls to it, and OK_Button_Click either
' calls DelBenutzer or renames both items. Load fills lstKto from the ".vrz" files, and the
' clicked entry feeds txtOldBen, KontoName and AuswKonto. On success DialogResult is OK, so the
' caller can tell that a user changed.
Imports System.IO

Public Class frmUmbenennen

#Region "Click-Methoden"
    '*************************************************************************************************************************
    '* OK_Button_Click
    '*************************************************************************************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' In delete mode none of the new-name checks below apply; DelBenutzer does its own checks
        ' and closes the form.
        If BenDel = True Then
            Call DelBenutzer()
        Else
            If txtNewBen.Text = "" Then
                MessageBox.Show("Das Feld [Eingabe neuer Benutzername] ist leer!" & vbCrLf & "Geben Sie einen Namen ein", "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The list holds file names such as "Meier.vrz", so FileOld becomes PfadKonten &
            ' "Meier.vrz"; PfadKonten is joined by plain concatenation and must already end with a
            ' path separator.
            AuswKonto = lstKto.Items.Item(lstKto.SelectedIndex).ToString
            Dim FileOld = PfadKonten & AuswKonto

            ' Stripping the extension turns "Meier.vrz" into "Meier", which names the user's
            ' directory beside the file.
            AuswKonto = System.IO.Path.GetFileNameWithoutExtension(AuswKonto)
            Dim DirOld = PfadKonten & AuswKonto
            ' The directory is checked before anything is renamed, so a missing folder aborts with
            ' both items left unchanged.
            If System.IO.Directory.Exists(DirOld) = False Then
                MessageBox.Show("Pfad " & DirOld & " nicht gefunden!", "Benutzer umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim FileNew As String = txtNewBen.Text & ".vrz"
            Dim FileName = PfadKonten & FileNew

            Try
                ' The new name is rejected if it is taken either as a ".vrz" file or as a
                ' directory, since both are renamed to it below.
                If My.Computer.FileSystem.FileExists(FileName) OrElse My.Computer.FileSystem.DirectoryExists(PfadKonten & txtNewBen.Text) Then
                    MessageBox.Show("Ein Benutzer mit dem Namen " & vbCrLf &
                                txtNewBen.Text & vbCrLf & _
                                "existiert bereits!" & vbCrLf & _
                                "Ändern Sie zuerst den Benutzer-Namen.",
                                "Benutzer anlegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' RenameFile takes only the new file name, not a path, so the file stays in
                ' PfadKonten.
                My.Computer.FileSystem.RenameFile(FileOld, FileNew)
            Catch ex As Exception
                MessageBox.Show("Fehler bei Benutzer umbennen " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            Try
                ' This runs only after the file rename succeeded; if it fails, the message is
                ' shown, the dialog stays open and the file already carries the new name.
                My.Computer.FileSystem.RenameDirectory(DirOld, txtNewBen.Text)
            Catch ex As Exception
                MessageBox.Show("Fehler bei Benutzer  umbennennen" & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            ' OK tells the caller that the user list changed; Cancel_Button sets Cancel instead.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
    '*************************************************************************************************************************
    '* Cancel_Button_Click
    '*************************************************************************************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Tastatur Eingabe"
    Private Sub txtNewBen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewBen.KeyDown
        ' SuppressKeyPress keeps Enter out of the text box; focus moves to OK so a second Enter
        ' confirms.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            OK_Button.Enabled = True
            OK_Button.Focus()
        End If
    End Sub
    '*****************************************************************************************************************************
    '* txtNewBen_KeyPress
    '*****************************************************************************************************************************
    Private Sub txtNewBen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewBen.KeyPress
        ' Each character from this list is replaced by ChrW(0) in the key event, and OK is enabled
        ' again after any key.
        If "\/<>*?:;,|".Contains(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        End If
        OK_Button.Enabled = True
    End Sub
    '****************************************************************************************************************************
    '* txtNewBen_TextChanged
    '****************************************************************************************************************************
    Private Sub txtNewBen_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNewBen.TextChanged

        ' Static keeps the flag between calls, so the TextChanged raised by setting .Text below
        ' sees it and returns.
        Static suppressCaseChange As Boolean = False

        'verhinder Endlosschleife, der eigene Code ändert ja wiederum .Text 
        If suppressCaseChange = True Then Exit Sub

        With txtNewBen

            Dim cursurPos = .SelectionStart
            'nur Korrigieren, wenn der Kursur am Anfang steht
            'sonst wird immer das erste Wort in einem Satz groß geschrieben 
            If cursurPos > 1 Then Exit Sub

            suppressCaseChange = True

            ' Setting Text moves the caret, which is why the saved position is written back
            ' afterwards.
            .Text = StrConv(.Text, VbStrConv.ProperCase)
            'Aktuelle Kursurposition wieder herstellen
            .SelectionStart = cursurPos
            suppressCaseChange = False

        End With

    End Sub
#End Region

#Region "Form-Methoden"
    '****************************************************************************************************************************
    '* frmUmbenennen_Activated
    '****************************************************************************************************************************
    Private Sub frmUmbenennen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' In rename mode the input box is shown and focused each time the form is activated; in
        ' delete mode it stays hidden from Load.
        If BenDel = False Then
            txtNewBen.Visible = True
            txtNewBen.Enabled = True
            txtNewBen.Focus()
        End If
    End Sub
    '*****************************************************************************************************************************
    '* frmUmbenennen_Load
    '*****************************************************************************************************************************
    Private Sub frmUmbenennen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lstKto.Items.Clear()

        ' Only top-level ".vrz" files are listed, by file name without path, so the list always
        ' matches what the rename and delete code join back onto PfadKonten.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(PfadKonten, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.vrz")
            Dim Filename As String = foundFile
            Filename = Path.GetFileName(Filename)
            lstKto.Items.Add(Filename)
        Next

        If lstKto.Items.Count > 0 Then
            lstKto.Visible = True
            ' Preselects the entry at the same index as the one selected in the start form's list,
            ' and shows it as the old name.
            lstKto.SelectedIndex = frmStart.lstKto.SelectedIndex
            txtOldBen.Text = CStr(lstKto.SelectedItem)
            lblBenutzer.Visible = True
        End If

        ' Delete mode relabels the OK button and hides the new-name input, since no name is typed.
        If BenDel = True Then
            Label2.Text = "Auswahl Benutzer"
            OK_Button.Text = "Benutzer löschen"
            OK_Button.Enabled = True
            Label3.Text = "Wählen Sie im Listenfeld den Benutzer aus der gelöscht werden soll" & vbCrLf
            Label3.Text = Label3.Text & "Klicken Sie anschließend auf   [Benutzer löschen]"
            txtNewBen.Visible = False
            Label1.Visible = False

        Else
            Label3.Text = "Geben Sie im Feld  [Eingabe neuer Benutzername]  einen Benutzernamen ein." & vbCrLf
            Label3.Text = Label3.Text & "Klicken Sie anschließend auf   [Umbenennen]"
        End If
    End Sub
#End Region

#Region "Benutzer löschen"
    '*****************************************************************************************************************************
    '* DelBenutzer 
    '*****************************************************************************************************************************
    Private Sub DelBenutzer()

        ' Same derivation as in the rename path: the file path from the list entry, then the
        ' directory from the name without extension.
        AuswKonto = lstKto.Items.Item(lstKto.SelectedIndex).ToString
        Dim FileDel = PfadKonten & AuswKonto

        AuswKonto = Path.GetFileNameWithoutExtension(AuswKonto)
        Dim DirOld = PfadKonten & AuswKonto
        If System.IO.Directory.Exists(DirOld) = False Then
            MessageBox.Show("Pfad " & DirOld & " nicht gefunden!", "Benutzer löschen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Try
            ' If the ".vrz" file is missing, nothing is deleted, no message appears and the form
            ' stays open.
            If My.Computer.FileSystem.FileExists(FileDel) Then

                If MessageBox.Show("Soll der Benutzer [" & AuswKonto & "] wirklich gelöscht werden?" & vbCrLf & _
                               "Alle Daten zu diesem Benutzer gehen dabei verloren.", "Benutzer löschen",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    ' The file is deleted first, then the directory with all its contents; an
                    ' exception from either is shown by the Catch below.
                    Kill(FileDel)
                    If My.Computer.FileSystem.DirectoryExists(DirOld) Then
                        My.Computer.FileSystem.DeleteDirectory(DirOld, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Else
                    ' Declining closes the form without setting OK, so the caller sees no change.
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Löschen Benutzer  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '*****************************************************************************************************************************
    '* lstKto_MouseClick    (lstKto = Listenfeld mit Benutzernamen)
    '*****************************************************************************************************************************
    Private Sub lstKto_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstKto.MouseClick

        txtOldBen.Text = lstKto.Items.Item(lstKto.SelectedIndex).ToString

        ' KontoName keeps only the bare user name, for example "Meier" for "Meier.vrz".
        KontoName = Path.GetFileNameWithoutExtension(PfadKonten & txtOldBen.Text)
    End Sub
#End Region

End Class
