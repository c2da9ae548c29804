''' <summary>
''' Form2: searching the loaded stories.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' The click writes the results file, refills the SEARCH items from it and hides the window.
    ''' </summary>
    Private Sub Search(ByVal text As String)
        Forms.Form2.Show()
        Forms.Form2.SearchText.Text = text
        Forms.Form2.SearchButton.PerformClick()
    End Sub

    <Fact>
    Public Sub SearchListsTheMatchingLoadedStoriesAndAResultOpens()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        ' Matching ignores case, so "BLOOD" finds two loaded titles. SEARCH2 therefore stays
        ' hidden.
        Search("BLOOD")
        Assert.False(Forms.Form2.Visible)
        Assert.Equal("Sample Trial of Morning Walks and Blood Pressure", tray.SEARCH0.Text)
        Assert.Equal("Sample Note on Blood Pressure Cuffs", tray.SEARCH1.Text)
        Assert.False(tray.SEARCH2.Available)
        Assert.Equal("IExplore.exe http://jama.ama-assn.org/sample/walks", Opened(Sub() Press(tray.SEARCH0)))
        Forms.Form2.SearchText.Text = ""
        Forms.Form2.Form2_Load()
        Assert.Equal("BLOOD", Forms.Form2.SearchText.Text)
    End Sub

    <Fact>
    Public Sub ASearchThatMatchesNothingLeavesNoResultShowing()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        Search("blood")
        Assert.True(tray.SEARCH0.Available)
        ' A search with no match writes only the search text line. Skip(1) then leaves no rows, so
        ' the earlier results disappear.
        Search("no such story")
        Assert.False(tray.SEARCH0.Available)
    End Sub

    <Fact>
    Public Sub ClearSearchItemsEmptiesTheResultsOnceConfirmed()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        Search("blood")
        Assert.True(tray.SEARCH0.Available)
        ' Confirming with OK deletes the results file, which hides every SEARCH item.
        Assert.NotNull(Answer(DialogResult.OK, Sub() tray.SUBMENU60.PerformClick()))
        Assert.False(tray.SEARCH0.Available)
        Assert.Equal("Search Items Cleared", tray.DocTrayIcon.BalloonTipTitle)
    End Sub

    <Fact>
    Public Sub SearchWindowOpensForARegisteredCopyOnly()
        Dim tray = Forms.DraterioSettingsForm
        tray.REGSTATUS = Nothing
        ' While unregistered, this item shows the box instead of the window. Once registered,
        ' ToolStripMenuItem2 opens Form2.
        Assert.Equal("Registered users only", Answer(DialogResult.Cancel, Sub() tray.ToolStripMenuItem1.PerformClick()))
        Assert.False(Forms.Form2.Visible)
        tray.REGSTATUS = "Registered Version"
        tray.ToolStripMenuItem2.PerformClick()
        Assert.True(Forms.Form2.Visible)
        Forms.Form2.Hide()
        tray.REGSTATUS = Nothing
    End Sub

End Class
