''' <summary>
''' Hosts one WebBrowser control and turns its buttons, picture boxes and menu items into calls on
''' it: navigate, back, forward, refresh, stop, print, or open another form. Each instance is meant
''' to live inside a tab. The add-tab handlers create a new instance of this same form, make it a
''' child control and put it in a new TabPage of Form1.TabControl1, while the delete-tab handlers
''' remove and dispose the selected page. When a page finishes loading, its title and a downloaded
''' favicon are written to whichever tab of Form1 is selected at that moment, and the icon also goes
''' into the shared Form1.ImageList1. The address combo box is both the input for Button5 and the
''' display that Navigated rewrites after each navigation.
''' </summary>
Public Class browser

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The typed or picked text goes to Navigate unchanged. Once the navigation happens,
        ' WebBrowser1_Navigated replaces it with the URL the control actually reached.
        WebBrowser1.Navigate(ComboBox1.Text)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' GoBack returns False rather than throwing when there is no earlier page, so a click with
        ' an empty history does nothing.
        WebBrowser1.GoBack()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        WebBrowser1.GoForward()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        WebBrowser1.Refresh()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        WebBrowser1.Stop()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        WebBrowser1.GoHome()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' This event is raised for each completed document, frames included, so a page with frames
        ' sets the tab text and fetches an icon more than once. The title is set first so that it
        ' stays even when the icon fetch below fails.
        Form1.TabControl1.SelectedTab.Text = WebBrowser1.Document.Title
        Dim bmp As Image
        Try
            Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://" + WebBrowser1.Document.Url.Host + "/favicon.ico")
            ' The response is closed once the image is read, so that its connection is free for the next request.
            Using resp As System.Net.HttpWebResponse = req.GetResponse()
                ' Image.FromStream needs data that decodes as an image. An HTML error page or an
                ' unsupported icon format throws and lands in the Catch.
                bmp = System.Drawing.Image.FromStream(resp.GetResponseStream())
            End Using
        Catch ex As Exception
            ' Any failure, such as no connection, a 404 (GetResponse raises WebException) or
            ' undecodable bytes, leaves the tab with its new title and its previous icon. Leaving
            ' here also keeps the unassigned bmp from reaching the Add below.
            Exit Sub
        End Try
        ' Each successful load appends one image. This class only adds to the list, so it grows by
        ' one for every completed page whose icon could be read.
        Form1.ImageList1.Images.Add(bmp)

        ' Count - 1 is the image just appended. With three icons already stored, the new one makes
        ' Count 4 and the tab gets ImageIndex 3.
        Form1.TabControl1.SelectedTab.ImageIndex = Form1.ImageList1.Images.Count - 1
    End Sub

    Private Sub WebBrowser1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' This also fires for link clicks, back, forward and the menu shortcuts, so the box
        ' follows the current address and overwrites anything half-typed in it.
        ComboBox1.Text = WebBrowser1.Url.ToString()
    End Sub

    Private Sub WebBrowser1_ProgressChanged(sender As Object, e As WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' A value outside the bar's range (0 to 100 by default) throws. Out-of-range reports
        ' are skipped, so the bar keeps its last value.
        If e.CurrentProgress >= ToolStripProgressBar1.Minimum And e.CurrentProgress <= ToolStripProgressBar1.Maximum Then
            ToolStripProgressBar1.Value = e.CurrentProgress
        End If
        ' StatusText is copied on every progress report, whether or not the progress value was in
        ' range.
        ToolStripStatusLabel1.Text = WebBrowser1.StatusText

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        ' Addresses without a scheme, like this one, are handed to the control as they are. The
        ' entries near the end of the class pass full http or https URLs.
        WebBrowser1.Navigate("www.google.com")
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.project-site.example")
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.Bing.com")
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.Facebook.com")
    End Sub

    Private Sub browser_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' The picture boxes repeat the back and forward calls. With no page in that direction, the
        ' call returns False and nothing changes.
        WebBrowser1.GoBack()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Refresh()
    End Sub

    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Stop()
    End Sub

    Private Sub GoHomeToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.GoHome()
    End Sub

    Private Sub GoogleToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.google.com")
    End Sub

    Private Sub FacebookToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.Facebook.com")
    End Sub

    Private Sub BingToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.Bing.com")
    End Sub

    Private Sub YahooToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.Yahoo.com")
    End Sub

    Private Sub TwitterToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.twitter.com")
    End Sub

    Private Sub OfficialWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.project-site.example")
    End Sub

    Private Sub OnTwitterToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.google.com")
    End Sub

    Private Sub OnFacebookToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Navigate("www.facebook.com")
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs)
        WebBrowser1.Print()
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripComboBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub ToolStripComboBox1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripTextBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub AddTabToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' TopLevel has to be False before a Form can be added to another control's Controls
        ' collection, which otherwise throws. A non-top-level form also stays hidden until Visible
        ' is set, and Dock Fill makes it size with the tab page.
        Dim newBrowser As New browser
        Dim newTabPage As New TabPage()
        newBrowser.TopLevel = False
        newBrowser.Visible = True
        newBrowser.Dock = DockStyle.Fill
        ' The page joins the tab control first and is then selected. Later loads in the new
        ' browser therefore label its own tab for as long as it stays selected.
        Form1.TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(newBrowser)
        Form1.TabControl1.SelectedTab = newTabPage

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        WebBrowser1.Print()

    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        WebBrowser1.Navigate("www.Google.com")
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        WebBrowser1.Navigate("www.Bing.com")
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        WebBrowser1.Navigate("www.Yahoo.com")
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        WebBrowser1.Navigate("www.Twitter.com")
    End Sub

    Private Sub DeleteTabToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteTabToolStripMenuItem1.Click
        ' Removes and disposes the selected tab, then selects the last one left. With 3 tabs, closing any of
        ' them leaves 2 and selects index 1. Closing the only tab sets the index to -1. The focus moves to
        ' the tab control first: Mono's TabControl fails when the last tab is removed with the focus in it.
        Dim closing As TabPage = Form1.TabControl1.SelectedTab
        Form1.TabControl1.Focus()
        Form1.TabControl1.TabPages.Remove(closing)
        ' Disposing the page also disposes its child controls, so the browser form inside it and
        ' its WebBrowser are released with it.
        closing.Dispose()
        Form1.TabControl1.SelectedIndex = Form1.TabControl1.TabCount - 1

    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        WebBrowser1.Navigate("www.Facebook.com")
    End Sub

    Private Sub HomePageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomePageToolStripMenuItem.Click
        ' The address comes from the user setting Homepage and is passed as is, so whatever was
        ' saved there, with or without a scheme, is what loads.
        WebBrowser1.Navigate(My.Settings.Homepage)
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        WebBrowser1.Stop()
    End Sub

    Private Sub TwitterToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub AddTabToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddTabToolStripMenuItem1.Click
        ' Same sequence as AddTabToolStripMenuItem_Click and AddTabToolStripMenuItem_Click_1. The
        ' three copies have to change together so that tabs are built alike from every menu.
        Dim newBrowser As New browser
        Dim newTabPage As New TabPage()
        newBrowser.TopLevel = False
        newBrowser.Visible = True
        newBrowser.Dock = DockStyle.Fill
        Form1.TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(newBrowser)
        Form1.TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub AddTabToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AddTabToolStripMenuItem.Click
        Dim newBrowser As New browser
        Dim newTabPage As New TabPage()
        newBrowser.TopLevel = False
        newBrowser.Visible = True
        newBrowser.Dock = DockStyle.Fill
        Form1.TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(newBrowser)
        Form1.TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub DeleteTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteTabToolStripMenuItem.Click
        ' Same steps, in the same order, as DeleteTabToolStripMenuItem1_Click, so both menu
        ' entries leave the tabs in the same state.
        Dim closing As TabPage = Form1.TabControl1.SelectedTab
        Form1.TabControl1.Focus()
        Form1.TabControl1.TabPages.Remove(closing)
        closing.Dispose()
        Form1.TabControl1.SelectedIndex = Form1.TabControl1.TabCount - 1

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Each of the three calls goes through a VB default form instance. Form1 owns the tabs, Me
        ' is the browser this menu belongs to, and Properties is the settings window.
        Form1.Close()
        Me.Close()
        Properties.Close()


    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertiesToolStripMenuItem.Click
        ' Properties is the VB default instance, so repeated clicks bring up the same window while
        ' it is open instead of creating new ones.
        Properties.Show()

    End Sub

    Private Sub TorrentzToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TorrentzToolStripMenuItem.Click
        WebBrowser1.Navigate("http://torrentz.in/")

    End Sub

    Private Sub ThePirateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThePirateToolStripMenuItem.Click
        WebBrowser1.Navigate("https://thepiratebay.sx/")

    End Sub

    Private Sub BitsnoopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BitsnoopToolStripMenuItem.Click
        WebBrowser1.Navigate("http://bitsnoop.com/")

    End Sub

    Private Sub YoutubeInMp4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YoutubeInMp4ToolStripMenuItem.Click
        WebBrowser1.Navigate("https://www.youtubeinmp4.com")

    End Sub

    Private Sub SharedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SharedToolStripMenuItem.Click
        WebBrowser1.Navigate("https://www.4shared.com/")

    End Sub

    Private Sub FilecropToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FilecropToolStripMenuItem.Click
        WebBrowser1.Navigate("https://www.filecrop.com/")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' AboutBox1 here, and Form2 and Form3 below, are opened the same way: as modeless default
        ' instances that stay open alongside the browser.
        AboutBox1.Show()
    End Sub

    Private Sub OnFacebookToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles OnFacebookToolStripMenuItem.Click
        WebBrowser1.Navigate("www.facebook.com/example.page")
    End Sub

    Private Sub TwitterToolStripMenuItem_Click_2(sender As Object, e As EventArgs) Handles TwitterToolStripMenuItem.Click
        WebBrowser1.Navigate("www.twitter.com/examplepage")
    End Sub

    Private Sub OfficialSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OfficialSiteToolStripMenuItem.Click
        WebBrowser1.Navigate("www.project-site.example")
    End Sub

    Private Sub SupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupportToolStripMenuItem.Click
        Form2.Show()

    End Sub

    Private Sub AccountSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountSettingsToolStripMenuItem.Click
        Form3.Show()
    End Sub
End Class
