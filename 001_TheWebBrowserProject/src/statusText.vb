''' <summary>The page's status line.</summary>
Public Class statusText
    Inherits Label
End Class

Public Class TWBPButton
    Inherits Button
End Class
