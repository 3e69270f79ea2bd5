''' <summary>
''' The part of GlobalModGiro that Zuzahlungsrechner and MediDatEr use in the same way. This file
''' is compiled into both programs; each program keeps its own members in its GlobalModGiro.vb.
''' </summary>
Partial Module GlobalModGiro

    ' Folders: PfadUser is the data folder, PfadKonten its "Benutzer\" folder with one entry per
    ' person, PfadDokumente the document folder of the open person. All end with a backslash.
    Public PfadUser As String = ""
    Public PfadKonten As String = ""
    Public PfadDokumente As String = ""
    ' Name of the open person; AuswKonto the entry chosen in a list.
    Public KontoName As String = ""
    Public AuswKonto As String = ""
    ' Name and date (dd.MM.yyyy) of a stored document, set by frmDialogDokname.
    Public DokName As String = ""
    Public DokDate As String = ""

    ' Table look (options): font, alternate row colour, grid border and cell lines.
    Public tFont As String = ""
    Public tFSize As Single
    Public tFBold As Boolean
    Public fr, fg, fb As Integer
    Public Border As Integer
    Public Linien As Integer

    ''' <summary>The first n characters of s (Left, which forms hide behind their Left property).</summary>
    Public Function Links(ByVal s As String, ByVal n As Integer) As String
        Return Left(s, n)
    End Function

    ''' <summary>True when a font family of this name is installed.</summary>
    Public Function SystemFontExists(ByVal fontName As String) As Boolean
        Using fonts As New System.Drawing.Text.InstalledFontCollection()
            For Each family As FontFamily In fonts.Families
                If String.Compare(family.Name, fontName, True) = 0 Then Return True
            Next
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Copies the whole data folder (PfadUser: Benutzer and every other folder and file of all
    ''' users, as the stick copy does) into a folder the user picks.
    ''' </summary>
    Public Sub BenutzerSichern()
        Using dlg As New FolderBrowserDialog()
            dlg.Description = "Wählen Sie den Ordner aus, in den die Benutzerdaten gesichert werden."
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim ziel As String = dlg.SelectedPath
            Try
                My.Computer.FileSystem.CopyDirectory(PfadUser.TrimEnd("\"c), ziel, True)
                MessageBox.Show("Die Benutzerdaten wurden gesichert nach" & vbCrLf & ziel, "Sicherung", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Fehler beim Sichern der Benutzerdaten " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Makes the link file linkPath to targetPath through the shell's link object.
    ''' </summary>
    Public Sub CreateShortcut(ByVal linkPath As String, ByVal targetPath As String, ByVal arguments As String, ByVal workingDir As String, ByVal iconPath As String)
        Dim link As New Shell32.ShellLinkObject()
        link.Path = targetPath
        link.Arguments = arguments
        link.WorkingDirectory = workingDir
        If iconPath <> "" Then link.SetIconLocation(iconPath, 0)
        link.Save(linkPath)
    End Sub

End Module
