''' <summary>
''' Loads the agreement text from the resources into TextBox1; Button1 shows Form3, the next setup
''' page.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Resources.superwebagrement
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form3.Visible = True
    End Sub

End Class
