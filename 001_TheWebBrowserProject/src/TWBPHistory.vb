Public Class TWBPHistoryItem
    Public URL As String
    Public Name As String
    ''' <summary>"day,time": the day holds no comma, so History splits on the first one.</summary>
    Public Time As String

    Sub New(ByVal URL As String, ByVal Name As String, ByVal Time As String)
        Me.URL = URL
        Me.Name = Name
        Me.Time = Time
    End Sub
End Class

''' <summary>
''' The browsing history, oldest first, kept in Super Web\history.ini: a line per visit, its
''' address, title and time separated by tabs.
''' </summary>
Public Module TWBPHistory
    Private ReadOnly historyFile As String = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\history.ini"
    Public HistoryCollection() As TWBPHistoryItem = LoadHistory()

    Private Function LoadHistory() As TWBPHistoryItem()
        Dim items As New List(Of TWBPHistoryItem)
        If My.Computer.FileSystem.FileExists(historyFile) Then
            For Each line In My.Computer.FileSystem.ReadAllText(historyFile).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields = line.Split(vbTab)
                items.Add(New TWBPHistoryItem(fields(0), fields(1), fields(2)))
            Next
        End If
        Return items.ToArray
    End Function

    Private Sub SaveHistory()
        My.Computer.FileSystem.WriteAllText(historyFile, String.Join(vbCrLf, HistoryCollection.Select(Function(itm) itm.URL & vbTab & itm.Name & vbTab & itm.Time)), False)
    End Sub

    Public Sub AddHistoryItem(ByVal item As TWBPHistoryItem)
        ReDim Preserve HistoryCollection(HistoryCollection.Length)
        HistoryCollection(HistoryCollection.Length - 1) = item
        SaveHistory()
    End Sub

    Public Sub DeleteHistory()
        HistoryCollection = New TWBPHistoryItem() {}
        SaveHistory()
    End Sub

    ''' <summary>Now, as "day,time", for example "Tuesday 15 December 2026,17:05".</summary>
    Public Function returnTimeString() As String
        Return Now.ToString("dddd d MMMM yyyy") & "," & Now.ToString("HH:mm")
    End Function
End Module
