''' <summary>
''' Edits the home page setting: the box is filled from My.Settings.Homepage on load, and Button1
''' writes it back and closes.
''' </summary>
Public Class Properties

    Private Sub Properties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.Homepage
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Homepage = TextBox1.Text
        Me.Close()
    End Sub
End Class
