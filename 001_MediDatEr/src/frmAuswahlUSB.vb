' Lists every ready removable drive in a list box and copies the program's files onto the drive
' the user picks. AlleUSBLaufwerke rebuilds the list on load, on each Windows device-change
' message and when Command2 is clicked, and preselects the first entry. Command1_Click builds the
' target root from the selected entry, puts Start-MediDatEr.exe on that root and everything else
' into a VR-MediDatEr subfolder. Each copy step shows its own error and the run moves on to the
' next step, except a failure to create the subfolder, which ends the run.
Option Explicit On

Imports System.IO

Friend Class frmAuswahlUSB

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Call AlleUSBLaufwerke() 'Alle USB - Laufwerke suchen

    End Sub
    ''' <summary>
    ''' Windows message sent when devices are added or removed, for example when a stick is plugged
    ''' in.
    ''' </summary>
    Private Const WM_DEVICECHANGE = &H219
    ''' <summary>
    ''' Rescans on every device-change message, whatever its event type, then passes the message on
    ''' so normal window handling still runs.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_DEVICECHANGE Then
            Call AlleUSBLaufwerke()
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub Command2_Click(sender As Object, e As EventArgs) Handles Command2.Click
        Call AlleUSBLaufwerke() 'Beim klick auf den Button alle USB - Laufwerke neu suchen

    End Sub


    ''' <summary>
    ''' Clears and refills the list, so repeated rescans leave no duplicate or stale entries; each
    ''' entry reads "drive root [volume label]".
    ''' </summary>
    Private Sub AlleUSBLaufwerke()

        Dim l As DriveInfo
        Dim i As Integer
        Dim _Laufwerk As DriveInfo()
        ListBox1.Items.Clear()

        'Katalog der USB-Laufwerke von DriveInfo.GetDrives liefern lassen
        _Laufwerk = DriveInfo.GetDrives

        'Alle USB-Laufwerke überprüfen
        For i = 0 To _Laufwerk.Length - 1
            l = _Laufwerk(i)

            ' Only removable drives that are ready are listed, so an empty card reader is skipped
            ' before its volume label is read.
            If l.DriveType = DriveType.Removable Then
                'Wenn das USB-Laufwerk bereit ist, zur Liste hinzufügen
                If (l.IsReady) Then
                    ListBox1.Items.Add(l.Name + " [" + l.VolumeLabel + "]")
                End If
            End If
        Next

        ' With at least one entry the first is preselected and the copy button enabled; with none,
        ' both are left as they were.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)
            Command1.Enabled = True
        End If


    End Sub

    Private Sub Command3_Click(sender As Object, e As EventArgs) Handles Command3.Click


        Me.Close()

    End Sub

    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click

        Dim LWpfad, QLPfad, PfadUSB, VRPfad, ProgrammPfad, ZRPfad As String
        Dim l As Integer 'Länge rück

        If ListBox1.SelectedItem = Nothing Then
            MessageBox.Show("Wählen Sie zuerst einen USB-Stick aus der Liste aus!", "MediDatEr", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Shows the progress label and forces a repaint before the synchronous copies below block
        ' the UI thread.
        lblMeldungCopy.Visible = True
        Me.Refresh()
        lblMeldungCopy.Refresh()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Links derives the target root from the selected entry's text with a count of 3; every
        ' later target path is appended to it.
        PfadUSB = Links(CStr(ListBox1.SelectedItem), 3) 'Suchpfad festlegen

        ' Application folder, made to end in a backslash so file names can be appended directly.
        QLPfad = My.Application.Info.DirectoryPath


        If Not QLPfad.EndsWith("\") Then
            QLPfad = QLPfad & "\"
        End If


        ' LWpfad starts as the application folder and is shortened by Links to a count 13 below
        ' its length; Start-MediDatEr.exe is looked up there.
        LWpfad = QLPfad

        'Sourcepfad der Datei 'Start-MediDatEr.exe'
        l = LWpfad.Length
        l = l - 13
        LWpfad = Links(LWpfad, l)
        If Not LWpfad.EndsWith("\") Then 'Backslash nur hinzufügen, wenn er nicht schon da ist
            LWpfad = LWpfad & "\"
        End If

        ' Only shows a message if that folder is missing; the copy steps below still run.
        Try
            If (Not My.Computer.FileSystem.DirectoryExists(LWpfad)) Then
                MessageBox.Show("Stammordner des Programms MediDatEr:" & vbNewLine & QLPfad & vbNewLine & " konnte nicht nicht gefunden werden!", "Copy MediDatEr to USB", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")
        End Try

        Try 'Start-MediDatEr.exe nach USB-Stick kopieren
            ' The launcher is the one file placed on the drive root, outside VR-MediDatEr;
            ' OnlyErrorDialogs lets Windows show its own error dialogs, and DoNothing keeps a
            ' cancel there from throwing.
            If My.Computer.FileSystem.FileExists(LWpfad & "Start-MediDatEr.exe") Then
                My.Computer.FileSystem.CopyFile(LWpfad & "Start-MediDatEr.exe", PfadUSB & "Start-MediDatEr.exe", FileIO.UIOption.OnlyErrorDialogs, FileIO.UICancelOption.DoNothing)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei" & LWpfad & "Start-MediDatEr.exe")
        End Try

        ' From here PfadUSB points at the subfolder, so all later copies land inside it.
        PfadUSB = PfadUSB & "VR-MediDatEr\"

        ' Nothing else can be copied without the subfolder, so a failure here restores cursor and
        ' label and ends the run.
        If (Not My.Computer.FileSystem.DirectoryExists(PfadUSB)) Then
            Try
                My.Computer.FileSystem.CreateDirectory(PfadUSB) 'Unterverzeichnis "VR-MediDatEr" anlegen
            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                lblMeldungCopy.Visible = False
                MessageBox.Show("Fehler beim kopieren der Dateien")
                Exit Sub
            End Try
        End If

        Try 'Daten kopieren

            ' The whole PfadUser tree is merged into the subfolder, with True overwriting files of
            ' the same name.
            If My.Computer.FileSystem.DirectoryExists(PfadUser) Then
                My.Computer.FileSystem.CopyDirectory(PfadUser, PfadUSB, True) 'Alle User kopieren
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")
        End Try

        VRPfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        If Not VRPfad.EndsWith("\") Then 'Backslash nur hinzufügen, wenn er nicht schon da ist
            VRPfad = VRPfad & "\"
        End If


        ' Every library and the program's config beside the exe go along: the program needs all of them.
        For Each Datei As String In My.Computer.FileSystem.GetFiles(QLPfad, FileIO.SearchOption.SearchTopLevelOnly, "*.dll", "*.exe.config")
            ' Each DLL and .exe.config file is copied on its own, so one failure is reported and
            ' the rest are still copied.
            Try 'Datei nach USB-Stick kopieren
                My.Computer.FileSystem.CopyFile(Datei, PfadUSB & Path.GetFileName(Datei), True)
            Catch ex As Exception
                MessageBox.Show("Fehler beim kopieren von " & Path.GetFileName(Datei))
            End Try
        Next


        Try 'StartZuz.exe nach USB-Stick kopieren
            If My.Computer.FileSystem.FileExists(QLPfad & "StartZuz.exe") Then
                My.Computer.FileSystem.CopyFile(QLPfad & "StartZuz.exe", PfadUSB & "StartZuz.exe", True)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei StartZuz.exe")
        End Try


        'Zuzahlungsrechner einspielen
        ZRPfad = QLPfad & "Zuzahlungsrechner"

        ' The Zuzahlungsrechner folder from the application folder is mirrored into a folder of
        ' the same name under VR-MediDatEr.
        ProgrammPfad = PfadUSB & "Zuzahlungsrechner"

        If (Not My.Computer.FileSystem.DirectoryExists(ProgrammPfad)) Then
            My.Computer.FileSystem.CreateDirectory(ProgrammPfad) 'Unterverzeichnis "Zuzahlungsrechner" anlegen
        End If

        Try 'Daten kopieren

            If My.Computer.FileSystem.DirectoryExists(ZRPfad) Then
                My.Computer.FileSystem.CopyDirectory(ZRPfad, ProgrammPfad, True) 'Zuzahlungsrechner kopieren
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren des Ordners Zuzahlungsrechner ")
        End Try

        ' The main program and the PDF are copied only if present, replacing older copies on the
        ' stick.
        Try 'MediDatEr.exe nach USB-Stick kopieren
            If My.Computer.FileSystem.FileExists(QLPfad & "MediDatEr.exe") Then
                My.Computer.FileSystem.CopyFile(QLPfad & "MediDatEr.exe", PfadUSB & "MediDatEr.exe", True)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei MediDatEr.exe")
        End Try

        Try 'Info-Niere.pdf nach USB-Stick kopieren
            If My.Computer.FileSystem.FileExists(QLPfad & "Info-Niere.pdf") Then
                My.Computer.FileSystem.CopyFile(QLPfad & "Info-Niere.pdf", PfadUSB & "Info-Niere.pdf", True)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Datei Info-Niere.pdf")
        End Try

        ' Shown even when single steps above failed, since those errors were only displayed, not
        ' counted.
        MessageBox.Show("Der MediDatEr (Medizinische-Daten-Erfassung) wurde auf den USB-Stick kopiert!", "MediDatEr To USB", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Cursor and label are reset only after the message box is closed.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        lblMeldungCopy.Visible = False

    End Sub
End Class
