''' <summary>
''' Feeds loaded from the stand-in: refresh, story links, errors, Refresh now and the new-story
''' alert.
''' </summary>
Public Class FeedTests

    ''' <summary>
    ''' After refreshme, each feed fills a block of twenty ITEM slots in feed order: feed k
    ''' (counting from 0) puts its title on ITEM(20k+1) and its first story on ITEM(20k+2). For
    ''' example, the fourth feed's title is on ITEM61.
    ''' </summary>
    <Fact>
    Public Sub RefreshFillsTheJournalMenusAndAStoryOpensInTheBrowser()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        Assert.Equal("JAMA Current Issue", tray.ITEM1.Text)
        Assert.Equal("Sample Trial of Morning Walks and Blood Pressure", tray.ITEM2.Text)
        Assert.Equal("Sample Study of Statin Refills", tray.ITEM22.Text)
        Assert.Equal("Sample Trial of Aspirin Timing", tray.ITEM42.Text)
        Assert.Equal("AAFP News Now", tray.ITEM61.Text)
        ' Slots past a feed's last story stay hidden: here the first feed fills ITEM2 to ITEM4,
        ' and ITEM5 is not shown.
        Assert.True(tray.ITEM4.Available)
        Assert.False(tray.ITEM5.Available)
        ' Press raises OnMouseDown. The program then launches IExplore.exe with the story's link,
        ' and the program found first on PATH writes that command line to OPENED_LOG.
        Assert.Equal("IExplore.exe http://jama.ama-assn.org/sample/walks", Opened(Sub() Press(tray.ITEM2)))
    End Sub

    <Fact>
    Public Sub UnreadableFeedsAreCountedAndHiddenAndAnEmptyCustomFeedIsNoError()
        Dim tray = Forms.DraterioSettingsForm
        ' Returning Nothing deletes the first feed's file, so the server answers 404. The inner
        ' call serves an HTML page in place of another feed. Both files are put back afterwards.
        WithFeed(Jama, Function(feed) Nothing,
                 Sub() WithFeed("content.nejm.org/rss/current.xml", Function(feed) "<html><body/></html>", Sub() tray.refreshme()))
        ' Only the two broken feeds count. The empty custom feed slots add nothing to feederrors.
        Assert.Equal(2, tray.feederrors)
        Assert.StartsWith("Some feeds could not be loaded", tray.DocTrayIcon.BalloonTipText)
        ' storytitle(1) backs ITEM2, the first story of the first feed, so the failed feed leaves
        ' it empty.
        Assert.Equal("", tray.storytitle(1))
        Assert.False(tray.ITEM1.Available)
        ' A feed that fails hides its own title item. The feed whose first story is ITEM42 has its
        ' title on ITEM41, and that item is hidden too.
        Assert.False(tray.ITEM41.Available)
        Assert.Equal("Sample Study of Statin Refills", tray.ITEM22.Text)
        ' FEED1 is hidden because custom feed 1 has no address.
        Assert.False(tray.FEED1.Available)
    End Sub

    <Fact>
    Public Sub RefreshNowRestartsTheTimerAndReloads()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        ' The timer is stopped so that an hour-long tick cannot fire while the test reads the
        ' menus.
        tray.Timer1.Stop()
        WithFeed(Jama, Function(feed) NewFirstStory(feed, "Sample Letter on Hand Washing", "http://jama.ama-assn.org/sample/washing"),
                 Sub() tray.MENU7.PerformClick())
        Assert.True(tray.Timer1.Enabled)
        tray.Timer1.Stop()
        Assert.Equal("Sample Letter on Hand Washing", tray.ITEM2.Text)
        ' The new top story takes ITEM2 and pushes the former first story down to ITEM3.
        Assert.Equal("Sample Trial of Morning Walks and Blood Pressure", tray.ITEM3.Text)
    End Sub

    <Fact>
    Public Sub TimerTickAlertsANewJamaStoryWhenAlertsAreOnAndTheAlertOpensIt()
        Dim tray = Forms.DraterioSettingsForm
        tray.refreshme()
        ' diggstory holds the first story last seen for the first feed, so only a changed top
        ' story counts as new.
        tray.diggstory = tray.ITEM2.Text
        tray.DocTrayIcon.BalloonTipTitle = ""
        ' With alerts off, a tick still records the new top story in diggstory but leaves the
        ' balloon empty.
        tray.SUBMENU00.Checked = False
        WithFeed(Jama, Function(feed) NewFirstStory(feed, "Sample Letter on Hand Washing", "http://jama.ama-assn.org/sample/washing"),
                 Sub() TickOnce(tray))
        Assert.Equal("Sample Letter on Hand Washing", tray.diggstory)
        Assert.Equal("", tray.DocTrayIcon.BalloonTipTitle)
        tray.SUBMENU00.Checked = True
        WithFeed(Jama, Function(feed) NewFirstStory(feed, "Sample Editorial on Rest", "http://jama.ama-assn.org/sample/rest"),
                 Sub() TickOnce(tray))
        Assert.Equal("New Story on JAMA", tray.DocTrayIcon.BalloonTipTitle)
        Assert.Equal("Sample Editorial on Rest", tray.DocTrayIcon.BalloonTipText)
        ' Clicking the balloon opens the link of the story it announced.
        Assert.Equal("IExplore.exe http://jama.ama-assn.org/sample/rest", Opened(Sub() Raise(tray.DocTrayIcon, "OnBalloonTipClicked", EventArgs.Empty)))
    End Sub

End Class
