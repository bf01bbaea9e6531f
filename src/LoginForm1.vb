''' <summary>
''' Guards the main form behind the single stored account. A successful OK sets LoggedIn, shows
''' Form1 and closes the login. FormClosed then reads LoggedIn, so any other way of closing the
''' login also closes Form1. Button2 asks the stored question and shows the password when Recover
''' accepts the answer.
''' </summary>
Public Class LoginForm1

    ''' <summary>
    ''' Set only by a successful OK, so it stays False after Cancel or the window's close box.
    ''' </summary>
    Private LoggedIn As Boolean

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One account only: once it exists, it can't be created again.
        If My.Settings.User <> "" Then Button1.Hide()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Both boxes must be non-empty, so an empty stored account can't be matched by leaving
        ' them blank.
        If UsernameTextBox.Text <> "" And PasswordTextBox.Text <> "" And UsernameTextBox.Text = My.Settings.User And PasswordTextBox.Text = My.Settings.Pass Then
            LoggedIn = True
            Form1.Show()
            Me.Close()
        Else
            MsgBox("Wrong user name or password.", MsgBoxStyle.Exclamation, "Login")
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub LoginForm1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the login without logging in ends the program.
        If Not LoggedIn Then Form1.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Create.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim password As String = Recover(InputBox(My.Settings.Question, "Forgot password"))
        If password Is Nothing Then
            MsgBox("Wrong answer.", MsgBoxStyle.Exclamation, "Forgot password")
        Else
            MsgBox("Your password is: " & password, MsgBoxStyle.Information, "Forgot password")
        End If
    End Sub

    ''' <summary>
    ''' The stored password for the right answer to the stored question, else Nothing.
    ''' </summary>
    Function Recover(ByVal answer As String) As String
        ' An empty answer never recovers, even when the stored answer is empty too; InputBox gives
        ' an empty string on Cancel.
        If answer <> "" And answer = My.Settings.Answer Then Return My.Settings.Pass
        Return Nothing
    End Function

End Class
