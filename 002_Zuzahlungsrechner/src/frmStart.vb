' Startup form for the co-payment calculator's person databases, each stored as a .vrz file. On
' load it sets the shared PfadUser and PfadKonten folders, which the other dialogs and the
' calculator form read. Normally these sit under My Documents. When the program runs from a
' removable drive, they sit beside the executable instead, keeping the data on that drive. The
' list box shows the .vrz file names, and the buttons open the create, rename/delete and
' calculator dialogs. After the create, rename or delete dialogs close, the list is rebuilt from
' the folder.
Imports IOPath = System.IO.Path
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports IOFile = System.IO.File
Imports IODirectory = System.IO.Directory
Imports IOFileInfo = System.IO.FileInfo
Imports IODirectoryInfo = System.IO.DirectoryInfo
Imports IOSearchOption = Microsoft.VisualBasic.FileIO.SearchOption
Imports IODriveType = System.IO.DriveType
Imports IODrive = System.IO.DriveInfo

Public Class frmStart

    Private Sub frmStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is normalised to end in a backslash before and after the subfolder name, so
        ' later concatenation never joins two names without a separator.
        PfadUser = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Not PfadUser.EndsWith("\") Then
            PfadUser = PfadUser + "\"
        End If
        PfadUser = PfadUser + "VR-Zuzahlungsrechner"
        If Not PfadUser.EndsWith("\") Then
            PfadUser = PfadUser + "\"
        End If

        If Not IODirectory.Exists(PfadUser) Then
            IODirectory.CreateDirectory(PfadUser)
        End If

        Dim loPfad As String
        loPfad = My.Application.Info.DirectoryPath
        ' The result of Links(…, 3) is handed to GetDriveInfo to find the drive type of the folder
        ' the program runs from.
        loPfad = Links(loPfad, 3)
        Dim info As IODrive = My.Computer.FileSystem.GetDriveInfo(loPfad)
        If CInt(info.DriveType) = IODriveType.Removable Then
            ' On a removable drive the program's own folder replaces the My Documents path, and
            ' the USB menu is hidden.
            PfadUser = My.Application.Info.DirectoryPath
            If Not PfadUser.EndsWith("\") Then
                PfadUser = PfadUser + "\"
            End If
            If Not PfadUser.EndsWith("\") Then
                PfadUser = PfadUser + "\"
            End If


            If Not IODirectory.Exists(PfadUser) Then
                IODirectory.CreateDirectory(PfadUser)
            End If
            PfadKonten = PfadUser + "Benutzer"
            If Not IODirectory.Exists(PfadKonten) Then
                IODirectory.CreateDirectory(PfadKonten)
            End If
            If Not PfadKonten.EndsWith("\") Then
                PfadKonten = PfadKonten + "\"
            End If
            Me.mnuUSB.Visible = False
        End If

        ' This runs for both drive types, so PfadKonten always ends up as PfadUser plus
        ' "Benutzer\".
        PfadKonten = PfadUser + "Benutzer"
        If Not PfadKonten.EndsWith("\") Then
            PfadKonten = PfadKonten + "\"
        End If

        If Not IODirectory.Exists(PfadKonten) Then
            IODirectory.CreateDirectory(PfadKonten)
        End If

        ' Only the top level is searched. Entries keep their .vrz extension, so the same names can
        ' be mapped back to files.
        For Each iFilename As String In My.Computer.FileSystem.GetFiles(PfadKonten, IOSearchOption.SearchTopLevelOnly, "*.vrz")
            iFilename = IOPath.GetFileName(iFilename)
            lstKto.Items.Add(iFilename)
        Next

        ' With no databases yet, the create dialog opens at once. Its handler refills and
        ' reselects the list, so the block below sees the new entries.
        If lstKto.Items.Count = 0 Then
            btnAnlegen_Click(Nothing, Nothing)
        End If

        If lstKto.Items.Count > 0 Then
            lstKto.SelectedIndex = 0
            KontoName = lstKto.Items(lstKto.SelectedIndex).ToString
            ' KontoName holds the name without extension. For example, "Meier.vrz" becomes
            ' "Meier".
            KontoName = IOPath.GetFileNameWithoutExtension(KontoName)
        End If
        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString())
    End Sub

    Private Sub mnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnde.Click
        Me.Close()
        End
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        ' OK returns to the form so the user can create a database, and Cancel ends the program.
        If lstKto.Items.Count = 0 Then
            If System.Windows.Forms.MessageBox.Show("Es wurde noch keine Personen-Datenbank angelegt." + Chr(13) + Chr(10) + _
                    "Sie müssen mindestens eine Datenbank anlegen!" + Chr(13) + Chr(10) + _
                    "Zum Anlegen einer Datenbank klicken Sie auf" + Chr(13) + Chr(10) + _
                    "die Schaltfläche [Datenbank anlegen]", "Erste Datenbank anlegen", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                End
            Else
                Exit Sub
            End If
        End If

        ' lstKto.Text is empty when nothing is selected. The first entry is selected for the user,
        ' but they must click Start again.
        If lstKto.Text = "" Then
            System.Windows.Forms.MessageBox.Show("Es ist keine Datenbank (Person) ausgewählt!" + Chr(13) + Chr(10) + "Wählen Sie zuerst im linken Listenfeld eine Person durch anklicken mit der Maus aus", "Zuzahlungsrechner starten", System.Windows.Forms.MessageBoxButtons.OK)
            If lstKto.Items.Count > 0 Then
                lstKto.SelectedIndex = 0
            End If
            Exit Sub
        End If
        ' Here the list entry is taken as shown, extension included.
        KontoName = lstKto.SelectedItem.ToString
        Me.Hide()
        ' The start form stays hidden while the calculator runs modally, and it closes once the
        ' calculator returns.
        frmZuz.ShowDialog()
        Me.Close()
    End Sub

    Private Sub Picture7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture7.Click
        Me.Close()
        End
    End Sub

    Private Sub btnAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlegen.Click

        ' The newBenutzer flag is set before the dialog opens, so frmAnlegen can tell it was
        ' opened for a new person.
        newBenutzer = True
        Dim iForm As frmAnlegen
        iForm = New frmAnlegen()
        iForm.ShowDialog()
        ' Beenden is checked only after the modal dialog returns. When it is True, the whole
        ' program ends.
        If Beenden = True Then
            Me.Close()
            End
        End If

        lstKto.Items.Clear()
        For Each iFilename As String In My.Computer.FileSystem.GetFiles(PfadKonten, IOSearchOption.SearchTopLevelOnly, "*.vrz")
            iFilename = IOPath.GetFileName(iFilename)
            lstKto.Items.Add(iFilename)
        Next
        If lstKto.Items.Count > 0 Then
            lstKto.SelectedIndex = 0
            KontoName = lstKto.Items(lstKto.SelectedIndex).ToString
            KontoName = IOPath.GetFileNameWithoutExtension(KontoName)
        End If
        ' The hint appears only when exactly one database exists, as after creating the first one.
        If lstKto.Items.Count = 1 Then
            System.Windows.Forms.MessageBox.Show("Klicken Sie jetzt auf die Schaltfläche [Starte Zuzahlungsrechner]", "Zuzahlungsrechner starten", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub mnuUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUSB.Click
        Dim iForm As frmAuswahlUSB
        iForm = New frmAuswahlUSB()
        iForm.ShowDialog()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete reuses frmUmbenennen; BenDel = True puts it in delete mode (btnUmb_Click sets it back).
        BenDel = True
        Dim iForm As frmUmbenennen
        iForm = New frmUmbenennen()
        ' The list is rebuilt only on OK. A cancelled dialog leaves it unchanged.
        If iForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            lstKto.Items.Clear()
            For Each iFilename As String In My.Computer.FileSystem.GetFiles(PfadKonten, IOSearchOption.SearchTopLevelOnly, "*.vrz")
                iFilename = IOPath.GetFileName(iFilename)
                lstKto.Items.Add(iFilename)
            Next
        End If
    End Sub

    Private Sub btnUmb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmb.Click
        BenDel = False
        Dim iForm As frmUmbenennen
        iForm = New frmUmbenennen()
        If iForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            lstKto.Items.Clear()
            For Each iFilename As String In My.Computer.FileSystem.GetFiles(PfadKonten, IOSearchOption.SearchTopLevelOnly, "*.vrz")
                iFilename = IOPath.GetFileName(iFilename)
                lstKto.Items.Add(iFilename)
            Next
        End If
    End Sub

    Private Sub mnuSicherung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSicherung.Click
        BenutzerSichern()
    End Sub

    Private Sub mnuVerknuepfung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerknuepfung.Click
        Try
            Dim destFolder As String = My.Application.Info.DirectoryPath
            If Not destFolder.EndsWith("\") Then
                destFolder += "\"
            End If
            Dim startInFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ' The desktop shortcut points to Zuzahlungsrechner.exe in the program folder. Any
            ' failure is reported in a message box instead of being raised.
            CreateShortcut(startInFolder & "\" & "Zuzahlungsrechner.lnk", destFolder + "Zuzahlungsrechner.exe", "", "", "")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Die Verknüpfung konnte nicht erstellt werden." + Chr(13) + Chr(10) + ex.Message, "Verknüpfung erstellen", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
