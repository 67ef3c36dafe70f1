' On load, stores read.WebBrowser1's current URL in My.Settings.m, hides and reshows read, reloads
' that URL, then closes. Any exception is swallowed, so a failure before Close leaves this form
' open.
Imports System.Windows.Forms
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Security.Cryptography

Public NotInheritable Class tmger

    Private Sub tmger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            My.Settings.m = read.WebBrowser1.Url.ToString
            My.Settings.Save()
            read.Visible = False
            read.Visible = True
            read.WebBrowser1.Navigate(My.Settings.m)
            Close()
        Catch
        End Try
    End Sub

    Private Sub ApplicationTitle_Click(sender As Object, e As EventArgs)

    End Sub
End Class
