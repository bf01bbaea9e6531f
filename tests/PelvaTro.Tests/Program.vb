<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's forms as the program joins them, and tidies them away after each test.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Shared ReadOnly DataFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "PelvaTro.Tests")

    Shared Sub New()
        ' The settings file goes to a folder of the tests' own, not the user's.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", DataFolder)
    End Sub

    Friend ReadOnly Property Forms As PelvaTro.My.MyProject.MyForms
        Get
            Return PelvaTro.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Settings As PelvaTro.My.MySettings
        Get
            Return PelvaTro.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Starts as the program does, with an account, and logs in.</summary>
    Protected Function Start() As PelvaTro.browser
        Settings.User = "ann"
        Settings.Pass = "pw"
        Forms.Form1.Show()
        Application.DoEvents()
        Forms.LoginForm1.UsernameTextBox.Text = "ann"
        Forms.LoginForm1.PasswordTextBox.Text = "pw"
        Forms.LoginForm1.OK.PerformClick()
        Application.DoEvents()
        Return Page()
    End Function

    ''' <summary>The browser page of the selected tab.</summary>
    Protected Function Page() As PelvaTro.browser
        Return Forms.Form1.TabControl1.SelectedTab.Controls(0)
    End Function

    Protected Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 15) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Application.DoEvents()
        Settings.Reload()
    End Sub
End Class
