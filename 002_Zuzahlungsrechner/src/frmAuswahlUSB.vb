Option Strict Off
Option Explicit On

Friend Class frmAuswahlUSB
    Inherits System.Windows.Forms.Form
    '--- Mit dieser Klasse und den notwendigen API's
    Const WM_DEVICECHANGE As Integer = &H219

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--- Erste Initialisierung.
        AlleUSBLaufwerke()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        '--- Hier wird die Fensterfunktion überladen, um Windows-Nachrichten zu erfassen
        If (m.Msg = WM_DEVICECHANGE) Then
            '--- Bei einer Geräteänderung die Laufwerksliste neu aufbauen
            AlleUSBLaufwerke()

        End If
        ' The base call must always run so that Windows still gets default handling for every
        ' message, including WM_DEVICECHANGE.
        MyBase.WndProc(m)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        '--- Nach einem klick auf die Schaltfläche soll die Laufwerksliste aktualisiert werden
        AlleUSBLaufwerke()
    End Sub
    Private Sub AlleUSBLaufwerke()

        '--- Beim Starten soll die funktionsbereite Laufwerksliste aufgelistet werden
        Dim Laufwerk As System.IO.DriveInfo

        ListBox1.Items.Clear() '--- Liste leeren
        For Each Laufwerk In System.IO.DriveInfo.GetDrives
            If Laufwerk.DriveType = IO.DriveType.Removable Then
                ' Each entry must start with the drive root (e.g. "E:\ [STICK]"), because
                ' Command1_Click passes the entry to Links with length 3 to get the target root.
                If Laufwerk.IsReady Then
                    '--- Das Gerät ist ein Wechselmedium
                    '    und die Laufwerksbuchstabe wird etwas besser dargestellt
                    ListBox1.Items.Add(Laufwerk.Name & " [" & Laufwerk.VolumeLabel & "]") '--- Liste erweitern
                End If
            End If
        Next Laufwerk

        '--- Wenn etwas in der Liste steht, dann die erste Zeile selektieren
        ' und einen Schalter aktivieren (die Kopieren-Schaltfläche)
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)
            Command1.Enabled = True '--- Kopieren-Schaltfläche anschaltem
            lblMeldung.Text = ""
        Else
            lblMeldung.Text = "Es wurde kein USB-Stick gefunden. Stecken Sie einen USB-Stick ein und klicken Sie auf [Liste USB - Laufwerke aktualisieren]."
        End If

    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Me.Close()
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim Quelle As String
        Dim Ziel As String
        Dim Pfad As String
        Dim ZielBasisPfad As String
        Dim i As Integer



        ' The list can empty after a device change while Command1 stays enabled, because
        ' AlleUSBLaufwerke only ever enables it. This check covers that case.
        If ListBox1.SelectedItem = Nothing Then
            MessageBox.Show("Wählen Sie zuerst einen USB-Stick aus der Liste aus!", "Zuzahlungsrechner", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The copy runs on the UI thread, so the label and form are repainted now, before the
        ' blocking copy begins.
        lblMeldungCopy.Visible = True
        Me.Refresh()
        lblMeldungCopy.Refresh()
        Me.Cursor = Cursors.WaitCursor

        '--- Pfad für die Zuzahlungsrechner-Kopie auf dem USB-Stick festlegen
        ZielBasisPfad = Links(ListBox1.SelectedItem, 3)
        '--- Pfad der Original Installation festlegen. Das Hauptverzeichnis des Zuzahlungsrechners
        Pfad = My.Application.Info.DirectoryPath
        If Not Pfad.EndsWith("\") Then
            Pfad = Pfad & "\"
        End If

        Quelle = Pfad
        ' Drops the last 21 characters of the program folder path, one level above it when the
        ' folder's name plus backslash is 21 characters long. For example, "VR-Zuzahlungsrechner\"
        ' is exactly 21, the same name used for the folder on the stick.
        i = Quelle.Length - 21
        Quelle = Links(Quelle, i)
        If Quelle.EndsWith("\") = False Then
            Quelle = Quelle & "\"
        End If

        '--- Pfade kopieren, falls eine neuere Zuzahlungsrechnerversion mit neueren Pfaden vorliegt

        Try
            ' A missing source folder is only reported, and the copy steps below still run.
            If Not My.Computer.FileSystem.DirectoryExists(Quelle) Then
                MessageBox.Show("Stammordner des Programms Zuzahlungsrechner:" & vbCrLf & Pfad & vbCrLf & " konnte nicht nicht gefunden werden!", "Copy Zuzahlungsrechner to USB", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")
        End Try

        Try
            If My.Computer.FileSystem.FileExists(Quelle & "Start-Zuzahlungsrechner.exe") Then
                ' The start program goes to the stick's root, while everything else goes into the
                ' subfolder set below.
                My.Computer.FileSystem.CopyFile(Quelle & "Start-Zuzahlungsrechner.exe", ZielBasisPfad & "Start-Zuzahlungsrechner.exe", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei" & Quelle & "Start-Zuzahlungsrechner.exe")
        End Try

        '--- Das User-Verzeichnis auf den USB-Stick kopieren
        ZielBasisPfad = ZielBasisPfad & "VR-Zuzahlungsrechner\" '-Verzeichnis auf die gesamten XML-Dateien zu kopieren

        ' This subfolder receives the user data, help, libraries and program, so it is created
        ' first.
        If Not My.Computer.FileSystem.DirectoryExists(ZielBasisPfad) Then
            Try
                My.Computer.FileSystem.CreateDirectory(ZielBasisPfad)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                lblMeldungCopy.Visible = False
                MessageBox.Show("Fehler beim kopieren der Dateien")
                Exit Sub
            End Try
        End If

        Try
            If My.Computer.FileSystem.DirectoryExists(PfadUser) Then
                ' The True overwrites same-named files already on the stick.
                My.Computer.FileSystem.CopyDirectory(PfadUser, ZielBasisPfad, True)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")

        End Try

        '--- Das Hilfeverzeichnis kopieren
        Quelle = Pfad & "Hilfe"
        Ziel = ZielBasisPfad & "Hilfe"

        If Not My.Computer.FileSystem.DirectoryExists(Ziel) Then _
        My.Computer.FileSystem.CreateDirectory(Ziel)

        Try
            If My.Computer.FileSystem.DirectoryExists(Quelle) Then
                My.Computer.FileSystem.CopyDirectory(Quelle, Ziel, True)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")

        End Try

        '--- DLL's und Exe's kopieren
        ' Every library and the program's config beside the exe go along: the program needs all of them.
        For Each Datei As String In My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.dll", "*.exe.config")
            Try
                ' Each file has its own Try, so one failed copy does not stop the rest.
                My.Computer.FileSystem.CopyFile(Datei, ZielBasisPfad & IO.Path.GetFileName(Datei), True)

            Catch ex As Exception
                MessageBox.Show("Fehler beim kopieren von " & IO.Path.GetFileName(Datei))

            End Try
        Next


        Try
            If My.Computer.FileSystem.FileExists(Pfad & "Zuzahlungsrechner.exe") Then
                My.Computer.FileSystem.CopyFile(Pfad & "Zuzahlungsrechner.exe", ZielBasisPfad & "Zuzahlungsrechner.exe", True)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei Zuzahlungsrechner.exe")

        End Try


        MessageBox.Show("Der Zuzahlungs-Erstattungs-Rechner wurde auf den USB-Stick kopiert!", "Zuzahlungsrechner To USB", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Cursor = Cursors.Default
        lblMeldungCopy.Visible = False


    End Sub

End Class
