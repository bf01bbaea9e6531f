''' <summary>
''' Drives the login, account and information windows through their buttons and menus. The tests
''' check what lands in My.Settings and which forms end up shown or disposed. Start, from
''' ProgramTest, stores a test account and logs in, so several tests expect its values.
''' Application.DoEvents lets queued form events run between steps.
''' </summary>
Public Class AccountTests
    Inherits ProgramTest

    <Fact>
    Public Sub LoginWithTheStoredAccountShowsForm1AndClosesTheLogin()
        Start()
        Assert.True(Forms.Form1.Visible)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is PelvaTro.LoginForm1))
    End Sub

    <Fact>
    Public Sub CancelOrClosingTheLoginBeforeALoginEndsTheProgram()
        ' Both ways out are tried. Each pass asks My.Forms for LoginForm1 again, and since the
        ' earlier one is disposed, a fresh instance with LoggedIn False comes back.
        For Each leave As Action In {Sub() Forms.LoginForm1.Cancel.PerformClick(), Sub() Forms.LoginForm1.Close()}
            Forms.Form1.Show()
            Application.DoEvents()
            Dim main As Form = Forms.Form1
            leave()
            Application.DoEvents()
            ' FormClosed saw LoggedIn False and closed Form1, which disposes it.
            Assert.True(main.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub CreateStoresTheAccountWhichThenLogsIn()
        ' An empty user keeps Button1 visible, since LoginForm1_Load hides it only when a user is
        ' stored.
        Settings.User = ""
        Forms.Form1.Show()
        Application.DoEvents()
        Assert.True(Forms.LoginForm1.Button1.Visible)
        Forms.LoginForm1.Button1.PerformClick()
        Dim create As PelvaTro.Create = Forms.Create
        Assert.True(create.Visible)
        create.TextBox1.Text = "bob"
        create.TextBox2.Text = "secret"
        create.TextBox3.Text = "Pet?"
        create.TextBox4.Text = "rex"
        create.Button1.PerformClick()
        Assert.Equal({"bob", "secret", "Pet?", "rex"}, {Settings.User, Settings.Pass, Settings.Question, Settings.Answer})
        ' The test expects Create to hide the button once the account exists.
        Assert.False(Forms.LoginForm1.Button1.Visible)
        Forms.LoginForm1.UsernameTextBox.Text = "bob"
        Forms.LoginForm1.PasswordTextBox.Text = "secret"
        Forms.LoginForm1.OK.PerformClick()
        Application.DoEvents()
        Assert.True(Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub TheAccountAndTheHomePageLastFromOneRunToTheNext()
        Settings.User = "bob"
        Settings.Pass = "secret"
        Settings.Answer = "rex"
        Settings.Save()
        ' The file sits under DataFolder because ProgramTest points XDG_DATA_HOME there, and the
        ' password and answer must not appear in it as plain text.
        Dim stored As String = IO.File.ReadAllText(IO.Path.Combine(DataFolder, "PelvaTro", "settings.xml"))
        Assert.DoesNotContain("secret", stored)
        Assert.DoesNotContain("rex", stored)
        ' A new MySettings instance reads back through the settings provider as the next run
        ' would. Pass and Answer come back readable, and Homepage keeps its default.
        Dim nextRun As New PelvaTro.My.MySettings()
        Assert.Equal({"bob", "secret", "rex", "http://www.google.com"}, {nextRun.User, nextRun.Pass, nextRun.Answer, nextRun.Homepage})
        ' Deleting the folder keeps later tests from starting with this stored file.
        IO.Directory.Delete(DataFolder, True)
    End Sub

    <Fact>
    Public Sub CreateAccountStaysHiddenWhenAnAccountExists()
        Settings.User = "ann"
        Forms.LoginForm1.Show()
        ' Load runs on Show and hides Button1 because a user is stored.
        Assert.False(Forms.LoginForm1.Button1.Visible)
    End Sub

    <Fact>
    Public Sub RecoverGivesThePasswordForTheRightAnswerOnly()
        Settings.Pass = "pw"
        Settings.Answer = "rex"
        Assert.Equal("pw", Forms.LoginForm1.Recover("rex"))
        Assert.Null(Forms.LoginForm1.Recover("max"))
        Settings.Answer = ""
        ' An empty answer fails even against an empty stored answer, because Recover first
        ' requires a non-empty answer.
        Assert.Null(Forms.LoginForm1.Recover(""))
    End Sub

    <Fact>
    Public Sub AccountSettingsShowsTheAccountAndSavesChangesForTheNextLogin()
        Settings.Question = "Pet?"
        Settings.Answer = "rex"
        Start().AccountSettingsToolStripMenuItem.PerformClick()
        Dim account As PelvaTro.Form3 = Forms.Form3
        ' The user name and password come from Start, and the question and answer come from the
        ' lines above.
        Assert.Equal({"ann", "pw", "Pet?", "rex"}, {account.TextBox1.Text, account.TextBox2.Text, account.TextBox3.Text, account.TextBox4.Text})
        account.TextBox1.Text = "cat"
        account.TextBox2.Text = "new"
        account.TextBox4.Text = "tom"
        ' Button1 writes all four boxes back to My.Settings, including the unchanged question.
        account.Button1.PerformClick()
        Assert.Equal({"cat", "new", "Pet?", "tom"}, {Settings.User, Settings.Pass, Settings.Question, Settings.Answer})
        Dim login As PelvaTro.LoginForm1 = Forms.LoginForm1
        login.Show()
        login.UsernameTextBox.Text = "cat"
        login.PasswordTextBox.Text = "new"
        login.OK.PerformClick()
        ' OK closes the login only when the changed user name and password match the stored ones.
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub PropertiesShowsTheHomePageAndSavesAChange()
        Settings.Homepage = "http://www.example.org/"
        Start().PropertiesToolStripMenuItem.PerformClick()
        Assert.Equal("http://www.example.org/", Forms.Properties.TextBox1.Text)
        Forms.Properties.TextBox1.Text = "http://127.0.0.1/a.html"
        Forms.Properties.Button1.PerformClick()
        Assert.Equal("http://127.0.0.1/a.html", Settings.Homepage)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsInformationAndOkClosesIt()
        Start().AboutToolStripMenuItem.PerformClick()
        Dim about As PelvaTro.AboutBox1 = Forms.AboutBox1
        Assert.Equal({"PelvaTro", "Version 1.0.0.0", "Copyright © solsavex", "solsavex", "A tabbed web browser behind a local account."},
                     {about.LabelProductName.Text, about.LabelVersion.Text, about.LabelCopyright.Text, about.LabelCompanyName.Text, about.TextBoxDescription.Text})
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub SupportNamesTheOfficialSiteAndItsButtonClosesIt()
        Start().SupportToolStripMenuItem.PerformClick()
        Dim support As PelvaTro.Form2 = Forms.Form2
        Assert.Contains("www.project-site.example", support.Label2.Text)
        support.Button1.PerformClick()
        Assert.True(support.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgramAndProperties()
        Dim page As PelvaTro.browser = Start()
        page.PropertiesToolStripMenuItem.PerformClick()
        Dim main As Form = Forms.Form1, properties As Form = Forms.Properties
        page.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
        ' Exit must take an open Properties window down along with the main form.
        Assert.True(properties.IsDisposed)
    End Sub
End Class
