''' <summary>
''' Checks that Form1 starts with a single browser tab behind the login. It also checks that each
''' menu for adding or closing tabs changes the tab count and selection as expected.
''' </summary>
Public Class TabTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartShowsOneBrowserTabAndTheLoginWithForm1Hidden()
        Forms.Form1.Show()
        Application.DoEvents()
        Assert.Equal(1, Forms.Form1.TabControl1.TabCount)
        Assert.IsType(Of PelvaTro.browser)(Page())
        Assert.True(Forms.LoginForm1.Visible)
        Assert.False(Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub EachNewTabMenuAddsABrowserTabAndSelectsIt()
        Start()
        Dim tabs As TabControl = Forms.Form1.TabControl1
        ' The array is built once, so both page items belong to the tab selected before the loop.
        ' Each new tab is appended and selected, at an index equal to the old count.
        For Each item As ToolStripMenuItem In {Forms.Form1.NewTabToolStripMenuItem, Page().AddTabToolStripMenuItem1, Page().AddTabToolStripMenuItem}
            Dim count As Integer = tabs.TabCount
            item.PerformClick()
            Assert.Equal(count + 1, tabs.TabCount)
            Assert.Equal(count, tabs.SelectedIndex)
            Assert.IsType(Of PelvaTro.browser)(Page())
        Next
    End Sub

    <Fact>
    Public Sub EachCloseTabMenuRemovesTheSelectedTabAndSelectsTheLastOne()
        Start()
        Dim tabs As TabControl = Forms.Form1.TabControl1
        For i As Integer = 1 To 5
            Forms.Form1.NewTabToolStripMenuItem.PerformClick()
        Next
        For Each item As ToolStripMenuItem In {Forms.Form1.CloseTabToolStripMenuItem, Page().DeleteTabToolStripMenuItem1, Page().DeleteTabToolStripMenuItem}
            ' Selecting a middle tab shows that closing moves the selection to the last tab: with
            ' six tabs, closing index 1 leaves five with index 4 selected.
            tabs.SelectedIndex = 1
            Dim closing As TabPage = tabs.SelectedTab
            Dim count As Integer = tabs.TabCount
            item.PerformClick()
            Assert.Equal(count - 1, tabs.TabCount)
            Assert.DoesNotContain(closing, tabs.TabPages.Cast(Of TabPage))
            Assert.Equal(count - 2, tabs.SelectedIndex)
        Next
        ' The last tab, while its address box has the focus.
        For Each item As Func(Of ToolStripMenuItem) In {Function() Forms.Form1.CloseTabToolStripMenuItem, Function() Page().DeleteTabToolStripMenuItem1, Function() Page().DeleteTabToolStripMenuItem}
            ' The Func defers Page() to each pass, since the page of the previous last tab is
            ' gone.
            tabs.SelectedIndex = tabs.TabCount - 1
            Page().ComboBox1.Focus()
            Dim count As Integer = tabs.TabCount
            item().PerformClick()
            Assert.Equal(count - 1, tabs.TabCount)
        Next
    End Sub
End Class
