''' <summary>
''' Edits the stored account. On load the four boxes show the user name, password, recovery question
''' and answer from My.Settings, and Button1 writes all four back before closing.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.User
        TextBox2.Text = My.Settings.Pass
        TextBox3.Text = My.Settings.Question
        TextBox4.Text = My.Settings.Answer
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.User = TextBox1.Text
        My.Settings.Pass = TextBox2.Text
        My.Settings.Question = TextBox3.Text
        My.Settings.Answer = TextBox4.Text
        Me.Close()
    End Sub
End Class
