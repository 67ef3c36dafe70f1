Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This hides the previous wizard page once this one loads, as Form3 does.
        Form3.Visible = False
    End Sub

    ''' <summary>
    ''' End stops the process at once, as Cancel does on the install page.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

End Class
