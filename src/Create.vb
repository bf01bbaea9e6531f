''' <summary>
''' Saves the four text boxes into My.Settings as user, password, question and answer, closes this
''' form, then hides LoginForm1.Button1.
''' </summary>
Public Class Create

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.User = TextBox1.Text
        My.Settings.Pass = TextBox2.Text
        Me.Close()

        My.Settings.Question = TextBox3.Text
        My.Settings.Answer = TextBox4.Text
        LoginForm1.Button1.Hide()

    End Sub
End Class
