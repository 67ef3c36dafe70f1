Option Compare Text
Public Class TopSites
    Private data_Array(), data_names_Array() As String
    Private Sub refreshItems()
        ' The folder is the parent of My Documents, i.e. the user's profile folder, plus "\Super
        ' Web". File number 1 must be closed before it is opened again.
        FileOpen(1, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites.ini", OpenMode.Input)
        Dim read_stream As String = InputString(1, LOF(1))

        'Close streams
        FileClose(1)

        FileOpen(2, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites_names.ini", OpenMode.Input)
        Dim read_stream_names As String = InputString(2, LOF(2))

        'Close streams
        FileClose(2)

        'Display menu items (if any)
        data_Array = read_stream.Split(Environment.NewLine)
        ' Passing Environment.NewLine here uses only its first character, the carriage return, so
        ' each later piece still starts with a line feed; the Trim below removes it.
        data_names_Array = read_stream_names.Split(Environment.NewLine)

        Dim i As Integer
        For i = 0 To data_Array.Length - 1
            data_Array(i) = data_Array(i).Trim.Substring(2) 'The first two characters are the index.
        Next

        For i = 0 To data_names_Array.Length - 1
            data_names_Array(i) = data_names_Array(i).Trim.Substring(2)
        Next
        ListBox1.Items.Clear()

        ' Each names entry must line up with the address at the same index.
        For i = 0 To data_Array.Length - 1
            If String.IsNullOrEmpty(data_Array(i)) Then
                ListBox1.Items.Add("Top site #" & (i + 1).ToString & ": (None)")
            Else
                ListBox1.Items.Add("Top site #" & (i + 1).ToString & ": " & data_names_Array(i) & " - " & data_Array(i))
            End If
        Next
    End Sub

    Private Sub dumpArraysToFiles()

        ' Output mode truncates the file. Later entries are appended with a leading newline, so
        ' there is no trailing newline and reading back gives exactly one piece per entry.
        FileOpen(1, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites.ini", OpenMode.Output)
        Print(1, "0=" & data_Array(0))
        FileClose(1)

        FileOpen(2, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites_names.ini", OpenMode.Output)
        Print(2, "0=" & data_names_Array(0))
        FileClose(2)

        Dim i As Integer
        For i = 1 To ListBox1.Items.Count - 1
            FileOpen(1, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites.ini", OpenMode.Append)
            Print(1, vbNewLine & i.ToString & "=" & data_Array(i))
            FileClose(1)
            FileOpen(2, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\topSites_names.ini", OpenMode.Append)
            Print(2, vbNewLine & i.ToString & "=" & data_names_Array(i))
            FileClose(2)
        Next

    End Sub
    Private Sub TopSites_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        refreshItems()

        ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting the index raises this event again, which fills the fields for item 0. A list that
        ' refreshItems has just cleared has no item 0 yet.
        If ListBox1.Items.Count = 0 Then Exit Sub
        If ListBox1.SelectedIndex = -1 Then ListBox1.SelectedIndex = 0

        TextBox1.Text = data_Array(ListBox1.SelectedIndex)
        TextBox2.Text = data_names_Array(ListBox1.SelectedIndex)

        If String.IsNullOrEmpty(data_Array(ListBox1.SelectedIndex)) Then
            Button3.Enabled = False 'Can't clear what isn't there.
        Else
            Button3.Enabled = True
        End If

    End Sub

    Public thePic As Bitmap
    ' The slot and fields as they were when Save was clicked.
    Private saveIndex As Integer, saveAddress, saveName As String

    Private Sub finishSaving()
        ' A failing step, such as the picture save, is skipped and the rest still run.
        On Error Resume Next
        ' The thumbnail is named by the zero-based slot, e.g. "Top site #4" is saved as "3.jpg". The
        ' path uses forward slashes, as NewTabButton's do, since the picture is saved by native code.
        thePic.Save(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "/Super Web/" & saveIndex.ToString & ".jpg")
        data_Array(saveIndex) = saveAddress
        data_names_Array(saveIndex) = saveName
        ' Must write before refreshing, since refreshItems rereads the files.
        dumpArraysToFiles()
        refreshItems()

        'Now, reload the new tab page, if any tab is the new tab page.

        'Refresh the Capture Page.
        MainApplication.resaveNewTabPage()

        For Each tmp As Tab In MainApplication.TabContainer.TabCollection
            If tmp.tpName = "BrowserApplication" Then
                ' With Option Compare Text, these title comparisons ignore case; StartsWith does
                ' not.
                If DirectCast(tmp.associatedInstance, BrowserApplication).getGWBHook.Source.ToString.StartsWith("file:///") And (tmp.TabTitle = "New Tab" Or tmp.TabTitle = "Browsing in Private Mode") Then
                    DirectCast(tmp.associatedInstance, BrowserApplication).getGWBHook.Reload(True)
                End If
            End If
        Next
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MainApplication.notifyUser("One of the text fields is empty. You must specify a name and web address for a top site.", ToolTipIcon.Error, "", Nothing, "", -1)
            Exit Sub
        End If
        If ListBox1.SelectedIndex = -1 Then
            MainApplication.notifyUser("Please select an item to edit it.", ToolTipIcon.Error, "", Nothing, "", -1)
            Exit Sub
        End If

        ' finishSaving saves what was selected and typed when Save was clicked, even if the user
        ' has moved on by the time gotPic is raised.
        saveIndex = ListBox1.SelectedIndex
        saveAddress = TextBox1.Text
        saveName = TextBox2.Text
        Dim tmp As New TopSitesSave(TextBox1.Text)
        AddHandler tmp.gotPic, AddressOf finishSaving
        tmp.Show()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex = -1 Then
            MainApplication.notifyUser("Please select an item to delete it.", ToolTipIcon.Error, "", Nothing, "", -1)
            Exit Sub
        End If
        ' The slot is kept but emptied, written back as "n=".
        data_Array(ListBox1.SelectedIndex) = ""
        data_names_Array(ListBox1.SelectedIndex) = ""
        dumpArraysToFiles()
        refreshItems()

        'Refresh the Capture Page.
        MainApplication.resaveNewTabPage()

        For Each tmp As Tab In MainApplication.TabContainer.TabCollection
            If tmp.tpName = "BrowserApplication" Then
                If DirectCast(tmp.associatedInstance, BrowserApplication).getGWBHook.Source.ToString.StartsWith("file:///") And (tmp.TabTitle = "New Tab" Or tmp.TabTitle = "Browsing in Private Mode") Then
                    DirectCast(tmp.associatedInstance, BrowserApplication).getGWBHook.Reload(True)
                End If
            End If
        Next
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        TextBox1.Text = "www.google.com"
        TextBox2.Text = "Google"
    End Sub


End Class
