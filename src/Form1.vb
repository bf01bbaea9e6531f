''' <summary>
''' Hosts browser forms as child controls inside the tab pages of TabControl1. On load it embeds one
''' browser in the selected tab, shows LoginForm1 and hides itself. Each add-tab handler builds a
''' new TabPage holding a docked, non-top-level browser and selects it. Each close-tab handler
''' removes the selected page and then selects the last page left. Only handlers with a Handles
''' clause are bound to events in this class.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A form can go inside another control only with TopLevel set to False; adding a top-level
        ' form to Controls throws.
        Dim browser As New browser
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        ' TabControl1 needs a selected tab at load, since a Nothing SelectedTab would fail here.
        TabControl1.SelectedTab.Controls.Add(browser)
        LoginForm1.Show()
        ' Hidden once it has been shown, so that it stays hidden until the login succeeds.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
    End Sub

    ''' <summary>
    ''' Left empty, so e.Cancel stays False and the menu opens normally.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        ' Same steps as at load, but on a fresh page: Dock Fill keeps the browser sized to its
        ' page.
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        ' The page goes into the tab control before it is selected, because SelectedTab must be a
        ' page the control already holds.
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub CloseTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTabToolStripMenuItem.Click
        ' With no tab left there is none to close. The focus moves to the tab control first: Mono's TabControl fails
        ' when the last tab is removed with the focus in it.
        Dim closing As TabPage = TabControl1.SelectedTab
        If closing IsNot Nothing Then
            TabControl1.Focus()
            TabControl1.TabPages.Remove(closing)
            ' Removing a page doesn't dispose it; disposing it also disposes the browser form
            ' inside.
            closing.Dispose()
        End If
        ' Selects the last remaining tab: with three tabs, closing one leaves TabCount 2 and
        ' SelectedIndex 1; with none left the value is -1.
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
    End Sub


    ''' <summary>
    ''' Same steps as the menu add-tab handler, but with no Handles clause it isn't bound to an
    ''' event here.
    ''' </summary>
    Private Sub NewTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Removes the page without the null check, focus move or disposal done by the menu close
        ' handler.
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    ''' <summary>
    ''' Empty body, so this handler has no effect.
    ''' </summary>
    Private Sub GoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AddTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same tab-building steps as the other add handlers.
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub DeleteTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same removal and last-tab selection as Button2_Click.
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
    End Sub

    Private Sub HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AddTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim browser As New browser
        Dim newTabPage As New TabPage
        browser.TopLevel = False
        browser.Visible = True
        browser.Dock = DockStyle.Fill
        TabControl1.TabPages.Add(newTabPage)
        newTabPage.Controls.Add(browser)
        TabControl1.SelectedTab = newTabPage
    End Sub

    Private Sub CloseTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same steps again; TabCount - 1 becomes -1 once every tab is closed.
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
        TabControl1.SelectedIndex = TabControl1.TabCount - 1
    End Sub

    Private Sub HsitoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Bound by its Handles clause, but the empty body means clicks on this page do nothing.
    ''' </summary>
    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
