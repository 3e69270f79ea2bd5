' Stands in for the Windows shell's link object (Shell32.ShellLinkObject of the COM library
' "Microsoft Shell Controls And Automation"), which GlobalModGiro.CreateShortcut uses.
' The shell can't be had here: Save writes target, arguments, working folder and icon into the
' named file as plain text lines instead of a binary .lnk.
Namespace Shell32

    Public Class ShellLinkObject
        Public Property Path As String = ""
        Public Property Arguments As String = ""
        Public Property WorkingDirectory As String = ""
        Private iconPath As String = ""
        Private iconIndex As Integer

        Public Sub SetIconLocation(ByVal bs As String, ByVal iIcon As Integer)
            iconPath = bs
            iconIndex = iIcon
        End Sub

        Public Sub Save(ByVal vWhere As String)
            System.IO.File.WriteAllLines(vWhere, New String() {
                "Path=" & Path,
                "Arguments=" & Arguments,
                "WorkingDirectory=" & WorkingDirectory,
                "IconLocation=" & iconPath & "," & iconIndex})
        End Sub
    End Class

End Namespace
