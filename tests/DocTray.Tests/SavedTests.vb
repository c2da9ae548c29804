Imports System.IO

''' <summary>
''' Form1: saved stories and the custom feeds window.
''' </summary>
Public Class SavedTests

    <Fact>
    Public Sub RightClickSavesAStoryUnderSave0WhichOpensIt()
        ' A right press on a story opens it just as a left press does. It also saves the story and
        ' shows the saved balloon.
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        ' ClearList deletes the saved file, so the story saved below becomes row 0 and shows on
        ' SAVE0.
        Forms.Form1.ClearList()
        Assert.Equal("IExplore.exe http://jama.ama-assn.org/sample/walks", Opened(Sub() Press(tray.ITEM2, MouseButtons.Right)))
        Assert.Equal("Sample Trial of Morning Walks and Blood Pressure", tray.SAVE0.Text)
        Assert.True(tray.SAVE0.Available)
        ' Only one story is saved, so SAVE1 stays hidden.
        Assert.False(tray.SAVE1.Available)
        Assert.Equal("Your feed is now saved to your favorites", tray.DocTrayIcon.BalloonTipText)
        Assert.Equal("IExplore.exe http://jama.ama-assn.org/sample/walks", Opened(Sub() Press(tray.SAVE0)))
    End Sub

    <Fact>
    Public Sub TheTwentyFirstSaveDropsTheOldest()
        Dim tray = Forms.DraterioSettingsForm
        Forms.Form1.ClearList()
        For i As Integer = 1 To 21
            Forms.Form1.SaveLocation("http://saved.example/" & i, "Story " & i)
        Next
        ' SaveLocation only writes the file, so LoadLocation is needed to refill the SAVE items
        ' from it.
        Forms.Form1.LoadLocation()
        Assert.Equal("Story 2", tray.SAVE0.Text)
        Assert.Equal("Story 21", tray.SAVE19.Text)
        ' Loadposition reads column 0, the link, of the row that SAVEi shows.
        Assert.Equal("http://saved.example/2", Forms.Form1.Loadposition(0))
    End Sub

    <Fact>
    Public Sub ClearSavedItemsEmptiesTheListOnlyOnceConfirmed()
        Dim tray = Forms.DraterioSettingsForm
        Forms.Form1.ClearList()
        Forms.Form1.SaveLocation("http://saved.example/1", "Story 1")
        Forms.Form1.LoadLocation()
        ' Answer gives back the title of the confirmation box. Cancel leaves both the file and
        ' SAVE0 as they were.
        Assert.Equal("Clear saved items?", Answer(DialogResult.Cancel, Sub() tray.SUBMENU20.PerformClick()))
        Assert.True(tray.SAVE0.Available)
        ' OK deletes the saved file, and the SAVE items are then hidden.
        Answer(DialogResult.OK, Sub() tray.SUBMENU20.PerformClick())
        Assert.False(tray.SAVE0.Available)
        Assert.Equal("Saved Items Cleared", tray.DocTrayIcon.BalloonTipTitle)
    End Sub

    <Fact>
    Public Sub CustomFeedsSavedInTheWindowLoadIntoFeed1OnRefresh()
        Dim tray = Forms.DraterioSettingsForm
        Dim window = Forms.Form1
        ' The custom address is a plain file path, and refresh loads it just like the served
        ' feeds.
        Dim feed As String = Path.Combine(Feeds, "ward.xml")
        File.WriteAllText(feed, "<rss><channel><title>Ward Notes</title><link>http://ward.example/</link>" &
                          "<item><title>Night Rounds</title><link>http://ward.example/rounds</link></item></channel></rss>")
        window.Show()
        window.Titles(0).Text = "Ward Notes"
        window.Addresses(0).Text = feed
        ' SaveButton writes twelve lines, each a title, a tab and an address, and then hides the
        ' window.
        window.SaveButton.PerformClick()
        Assert.False(window.Visible)
        Try
            ' LoadCustom splits each line back, taking column 0 as the title and column 1 as the
            ' address.
            window.LoadCustom()
            Assert.Equal("Ward Notes", window.customtitle(0))
            Assert.Equal(feed, window.Customrss(0))
            tray.refreshme()
            Assert.True(tray.FEED1.Available)
            Assert.Equal("Ward Notes", tray.FEED1.Text)
            ' The first story of custom feed 1 appears on ITEM102.
            Assert.Equal("Night Rounds", tray.ITEM102.Text)
            Assert.Equal(0, tray.feederrors)
        Finally
            window.Show()
            window.Addresses(0).Text = ""
            window.SaveButton.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub CustomFeedsWindowOpensForARegisteredCopyOnly()
        Dim tray = Forms.DraterioSettingsForm
        ' A REGSTATUS of Nothing makes the program unregistered. The menu item then shows the
        ' "Registered users only" box instead of Form1.
        tray.REGSTATUS = Nothing
        Assert.Equal("Registered users only", Answer(DialogResult.Cancel, Sub() tray.EditCustomFeedsToolStripMenuItem.PerformClick()))
        Assert.False(Forms.Form1.Visible)
        tray.REGSTATUS = "Registered Version"
        tray.ToolStripMenuItem13.PerformClick()
        Assert.True(Forms.Form1.Visible)
        Forms.Form1.Hide()
        ' Clicking a custom feed item that has no feed, FEED4 here, also opens the editing window.
        tray.FEED4.PerformClick()
        Assert.True(Forms.Form1.Visible)
        Forms.Form1.Hide()
        ' REGSTATUS is reset so that later tests start unregistered.
        tray.REGSTATUS = Nothing
    End Sub

End Class
