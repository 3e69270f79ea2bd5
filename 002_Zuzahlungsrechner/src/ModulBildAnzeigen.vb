''' <summary>
''' Opens a stored document (PDF, picture, text …) with the viewer the system has for its type
''' (the shell on Windows, xdg-open under Mono on Linux). Compiled into both programs.
''' </summary>
Public Class ModulBildAnzeigen

    Public Sub StartEx(ByVal path As String)
        ' The programs build paths with "\"; outside Windows the file lies under "/".
        If IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Dim info As New ProcessStartInfo(path)
        info.UseShellExecute = True
        Process.Start(info)
    End Sub

End Class
