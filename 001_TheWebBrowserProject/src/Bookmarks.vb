''' <summary>
''' The bookmarks, kept in Super Web\bookmarks.ini (addresses) and bookmarks_ttls.ini (titles),
''' each a "|"-separated list.
''' </summary>
Public Class Bookmarks
    Public bookmarkURLs() As String
    Public bookmarkTitles() As String

    Public Sub updateBookmarkList()
        Dim folder = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\"
        bookmarkURLs = My.Computer.FileSystem.ReadAllText(folder & "bookmarks.ini").Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
        bookmarkTitles = My.Computer.FileSystem.ReadAllText(folder & "bookmarks_ttls.ini").Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
    End Sub
End Class
