' Stands in for the namespace "Interop.Shell32": MediDatEr's frmMediDatErf.2.vb has
' "Imports Interop.Shell32", which only resolves when a referenced assembly declares it.
' Nothing of it is used; the link object is in namespace Shell32.
Namespace Interop.Shell32

    Public NotInheritable Class ShellNamespace
        Private Sub New()
        End Sub
    End Class

End Namespace
