Imports System.IO
Imports System.Reflection
Imports Setup = Super_Web_14._1_Setup

Module Helpers
    Public ReadOnly profile As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Public ReadOnly data As String = Path.Combine(Path.GetDirectoryName(profile), "Super Web")

    ''' <summary>Runs the window messages until the condition holds, for at most five seconds.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(5)
        Do Until condition() Or Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>Raises a control's or timer's protected On... method, as a user's action would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Sub Tick(ByVal timer As Timer)
        Raise(timer, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>Answers the next message box with the result, and gives back its text.</summary>
    Public Function AnswerMessageBox(ByVal result As DialogResult, ByVal action As Action) As String
        Dim text = ""
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form).ToList
                                        If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                                            answer.Stop()
                                            text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                                            CType(box.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = result.ToString).PerformClick()
                                        End If
                                    Next
                                End Sub
        answer.Start()
        action()
        answer.Dispose()
        Return text
    End Function

    ''' <summary>The data folder as the setup writes it.</summary>
    Public Sub WriteDataFolder()
        If Directory.Exists(data) Then Directory.Delete(data, True)
        Directory.CreateDirectory(data)
        For Each name In {"history", "new_tab", "private_mode_browsing"}
            My.Computer.FileSystem.WriteAllText(Path.Combine(data, name & If(name = "history", ".ini", ".html")), Setup.My.Resources.ResourceManager.GetString(name), False)
        Next
        For Each name In {"topSites", "topSites_names"}
            File.WriteAllText(Path.Combine(data, name & ".ini"), Setup.My.Resources.ResourceManager.GetString(name))
        Next
        For Each name In {"bookmarks", "bookmarks_ttls", "savedTabs"}
            File.WriteAllText(Path.Combine(data, name & ".ini"), "|")
        Next
    End Sub
End Module
