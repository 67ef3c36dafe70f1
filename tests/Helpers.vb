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

    ''' <summary>Runs the action; the first new window it shows is handed to the answer.</summary>
    Public Sub AnswerDialog(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim before = Application.OpenForms.Cast(Of Form).ToList
        Dim answerer As New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And Not before.Contains(f))
                                      If dialog IsNot Nothing Then
                                          answerer.Stop()
                                          answer(dialog)
                                      End If
                                  End Sub
        answerer.Start()
        action()
        answerer.Dispose()
    End Sub

    ''' <summary>The controls of a window, its own and theirs.</summary>
    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub ClickButton(ByVal dialog As Form, ByVal text As String)
        AllControls(dialog).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Answers the next message box with the result, and gives back its text.</summary>
    Public Function AnswerMessageBox(ByVal result As DialogResult, ByVal action As Action) As String
        Dim text = ""
        AnswerDialog(Sub(box)
                         text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                         ClickButton(box, result.ToString)
                     End Sub, action)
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
