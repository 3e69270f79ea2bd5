''' <summary>
''' Opens a stored document (PDF, picture, text …) with the viewer the system has for its type:
''' the shell on Windows, xdg-open elsewhere (Mono's shell execute only starts programs, so a
''' document there gives "Access denied"). Compiled into both programs.
''' </summary>
Public Class ModulBildAnzeigen

    Public Sub StartEx(ByVal path As String)
        If IO.Path.DirectorySeparatorChar = "\"c Then
            Dim info As New ProcessStartInfo(path)
            info.UseShellExecute = True
            Process.Start(info)
        Else
            ' The programs build paths with "\"; the file lies under "/" here.
            Process.Start("xdg-open", """" & path.Replace("\"c, "/"c) & """")
        End If
    End Sub

End Class
