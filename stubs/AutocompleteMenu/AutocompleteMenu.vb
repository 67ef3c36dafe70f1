' Stand-in for the AutocompleteMenu WinForms library, which this machine does not have. The
' browser only declares a field of it, so it is a bare component.
Namespace AutocompleteMenuNS
    Public Class AutocompleteMenu
        Inherits System.ComponentModel.Component
    End Class
End Namespace
