Imports System.Xml

Partial Public Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' refreshme sets this to 0 at the start of every pass, before any feed is loaded.
    ''' </summary>
    Public changenet As Integer
    Public changeres, changelate, changegr, onceres, oncelate, oncegr As Integer
    ''' <summary>
    ''' Indexed by menu entry number rather than by a running count, so storylink(n) is the link
    ''' behind ITEMn. The bound of 375 gives indexes 0 to 375, and the highest index written is 375:
    ''' slot 14 of feed 16, which is 361 + 14. Loadthefeed never fills the indexes between blocks,
    ''' such as 16 to 20.
    ''' </summary>
    Public storylink(375) As String
    ''' <summary>
    ''' Parallel to storylink with the same indexes. Loadthefeed copies each title into the matching
    ''' ITEM entry's text as soon as it stores it.
    ''' </summary>
    Public storytitle(375) As String
    ''' <summary>
    ''' Each gate below compares this with "Registered Version" as an exact string. Any other value,
    ''' including Nothing, takes the unregistered branch.
    ''' </summary>
    Public REGSTATUS As String
    ''' <summary>
    ''' Index 0 is not used, so entries 1 to 16 line up with feednumber. Entries 1 to 4 are fixed
    ''' addresses, and entries 5 to 16 are the twelve custom addresses Customrss(0) to
    ''' Customrss(11).
    ''' </summary>
    Public xmlfeed(16) As String
    ''' <summary>
    ''' Shared cursor between refreshme and Loadthefeed. Loadthefeed takes no parameter and reads
    ''' this field to choose its address, its menu block and its FEED entry, so the field must be
    ''' set before each call.
    ''' </summary>
    Public feednumber As Integer
    ''' <summary>
    ''' refreshme zeroes this before its loop. Each feed that has an address but fails to load
    ''' raises it by one, so after a pass it ranges from 0 to 16.
    ''' </summary>
    Public feederrors As Integer
    ''' <summary>
    ''' Set when the About window opens, then compared with start to work out how many minutes are
    ''' left before the next timer tick.
    ''' </summary>
    Public stopp As DateTime

    ''' <summary>
    ''' FEEDn carries customtitle(n - 1) and is visible only when xmlfeed(n + 4) holds an address.
    ''' FEED1 therefore pairs with feed 5, and FEED12 with feed 16.
    ''' </summary>
    Friend WithEvents FEED1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED4 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its Interval, in milliseconds, is also the basis of the countdown shown in the About window.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FEED5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED12 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visible only while refreshme runs, in place of DocTrayIcon, and hidden again at the end of
    ''' the method.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' Runs from start to finish on the calling thread: the sixteen feeds load one after another,
    ''' and the method returns only after the last attempt has succeeded or failed.
    ''' </summary>
    Public Sub refreshme()
        ' Swaps the normal icon for NotifyIcon1 for the whole refresh. The swap is undone near the
        ' end of the method, after every feed has been tried.
        Me.DocTrayIcon.Visible = False
        Me.NotifyIcon1.Visible = True

        Me.changenet = 0
        ' timerrefresh is 1 only while Timer1_Tick runs, so other callers get the wait balloon and
        ' passes started by the timer stay silent.
        If Me.timerrefresh = 0 Then
            Me.NotifyIcon1.BalloonTipTitle = "Refreshing your feeds.  Please Wait..."
            Me.NotifyIcon1.BalloonTipText = "This will take up to a minute. You'll be notified when DocTray is ready"
            Me.NotifyIcon1.ShowBalloonTip(20000)
        End If
        ' Called before Customrss and customtitle are copied below, so anything it loads into them
        ' is picked up in this same pass.
        Form1.LoadCustom()
        Form2.Form2_Load()
        ' Feeds 1 to 4 use fixed addresses. Their blocks start at 1, 21, 41 and 61, which covers
        ' ITEM1 to ITEM75.
        Me.xmlfeed(4) = "http://www.aafp.org/online/en/home/publications/news/news-now/inside-aafp.rss.xml"
        Me.xmlfeed(3) = "http://content.nejm.org/rss/current.xml"
        Me.xmlfeed(2) = "http://archinte.ama-assn.org/rss/current.xml"
        Me.xmlfeed(1) = "http://jama.ama-assn.org/rss/current.xml"
        ' Custom feed k, for k from 0 to 11, becomes feed k + 5. So Customrss(0) loads into
        ' ITEM101 to ITEM115, and Customrss(11) loads into ITEM361 to ITEM375.
        Me.xmlfeed(5) = Form1.Customrss(0)
        Me.xmlfeed(6) = Form1.Customrss(1)
        Me.xmlfeed(7) = Form1.Customrss(2)
        Me.xmlfeed(8) = Form1.Customrss(3)
        Me.xmlfeed(9) = Form1.Customrss(4)
        Me.xmlfeed(10) = Form1.Customrss(5)
        Me.xmlfeed(11) = Form1.Customrss(6)
        Me.xmlfeed(12) = Form1.Customrss(7)
        Me.xmlfeed(13) = Form1.Customrss(8)
        Me.xmlfeed(14) = Form1.Customrss(9)
        Me.xmlfeed(15) = Form1.Customrss(10)
        Me.xmlfeed(16) = Form1.Customrss(11)
        ' Only the titles are copied here. Loadthefeed decides later, for each feed, whether its
        ' FEED entry is shown.
        Me.FEED1.Text = Form1.customtitle(0)
        Me.FEED2.Text = Form1.customtitle(1)
        Me.FEED3.Text = Form1.customtitle(2)
        Me.FEED4.Text = Form1.customtitle(3)
        Me.FEED5.Text = Form1.customtitle(4)
        Me.FEED6.Text = Form1.customtitle(5)
        Me.FEED7.Text = Form1.customtitle(6)
        Me.FEED8.Text = Form1.customtitle(7)
        Me.FEED9.Text = Form1.customtitle(8)
        Me.FEED10.Text = Form1.customtitle(9)
        Me.FEED11.Text = Form1.customtitle(10)
        Me.FEED12.Text = Form1.customtitle(11)
        Form2.LoadLocation()
        ' Both counters are zeroed before the loop. feednumber is raised before each call, so
        ' Loadthefeed sees the values 1 to 16, and the loop stops once feed 16 has been handled.
        Me.feederrors = 0
        Me.feednumber = 0
        Do While (Me.feednumber < 16)
            Me.feednumber = Me.feednumber + 1
            Loadthefeed()
        Loop
        Form1.LoadLocation()
        Form2.LoadLocation()
        ' The normal icon comes back whether or not any feed failed. The balloons below use
        ' DocTrayIcon, which is visible again by this point.
        Me.DocTrayIcon.Visible = True
        Me.NotifyIcon1.Visible = False
        ' Like the wait balloon, the result balloon appears only for passes that were not started
        ' by the timer.
        If Me.timerrefresh = 0 Then
            ' A single failed feed is enough to switch to the second message. The count itself is
            ' never shown.
            If Me.feederrors = 0 Then
                Me.DocTrayIcon.BalloonTipTitle = "DocTray is ready to use!"
                Me.DocTrayIcon.BalloonTipText = "Your feeds are now refreshed"
                Me.DocTrayIcon.ShowBalloonTip(20)
            Else
                Me.DocTrayIcon.BalloonTipTitle = "DocTray is ready to use!"
                Me.DocTrayIcon.BalloonTipText = "Some feeds could not be loaded.  It may be a network issue. Also, check your custom feed settings."
                Me.DocTrayIcon.ShowBalloonTip(20)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads feed number feednumber, read from xmlfeed, into its fifteen story items ITEM(b) to
    ''' ITEM(b+14): slot b takes the channel's own title and link, the others its first fourteen
    ''' stories. Slots without a story are emptied and hidden, and so is the whole block of a feed
    ''' that cannot be read, which also counts in feederrors.
    ''' </summary>
    Public Sub Loadthefeed()
        ' Each group of four feeds takes a hundred numbers, and each feed within a group takes
        ' twenty, starting from 1. For feed 6, 5 \ 4 = 1 gives 100 and 5 Mod 4 = 1 gives 20, so
        ' first is 121 and the block is ITEM121 to ITEM135. Feed 16 gives 361, and its last slot,
        ' 375, is the top index of storylink.
        Dim first As Integer = ((Me.feednumber - 1) \ 4) * 100 + ((Me.feednumber - 1) Mod 4) * 20 + 1
        Dim titles As New List(Of String)
        Dim links As New List(Of String)
        ' Only feeds 5 to 16 have a FEED entry, and feed n maps to FEED(n - 4). For example, feed
        ' 9 maps to FEED5.
        If Me.feednumber > 4 Then
            ' A custom feed without an address is not in use: it is no error, and its entry does not show.
            Me.MenuItems("FEED" & (Me.feednumber - 4)).Visible = (Me.xmlfeed(Me.feednumber) <> "")
        End If
        ' With no address both lists stay empty, so the loop at the end hides all fifteen entries
        ' and no error is counted.
        If Me.xmlfeed(Me.feednumber) <> "" Then
            Try
                Dim doc As New XmlDocument
                ' Load takes the address string as a URL and downloads it. Network, HTTP and parse
                ' failures all surface as exceptions and are caught below.
                doc.Load(Me.xmlfeed(Me.feednumber))
                ' RSS 2.0 nests the stories in the channel, RSS 1.0 puts them beside it in other
                ' namespaces: in document order and by local name, the channel comes first either way.
                For Each node As XmlNode In doc.SelectNodes("//*[local-name()='channel' or local-name()='item']")
                    ' Caps the block at fifteen: the channel plus its first fourteen items. Later
                    ' nodes are still visited but are ignored.
                    If titles.Count < 15 Then
                        ' Runs of whitespace, such as line breaks inside a title, collapse to one
                        ' space so each title fits on one menu line. A node without a title child
                        ' makes SelectSingleNode return Nothing, and the exception that follows
                        ' sends the whole feed to the Catch.
                        titles.Add(System.Text.RegularExpressions.Regex.Replace(node.SelectSingleNode("*[local-name()='title']").InnerText, "\s+", " ").Trim())
                        ' The link is added right after the title, so both lists keep the same
                        ' length and slot n of one matches slot n of the other.
                        links.Add(node.SelectSingleNode("*[local-name()='link']").InnerText.Trim())
                    End If
                Next
                ' A document that parses but has no channel or item would otherwise fill nothing
                ' without any sign. Throwing sends it through the same error path and count as a
                ' failed download.
                If titles.Count = 0 Then Throw New XmlException("No RSS channel in " & Me.xmlfeed(Me.feednumber))
            Catch ex As Exception
                ' Both lists are emptied, so a feed that fails partway through shows no stories at
                ' all rather than a partial block.
                titles.Clear()
                links.Clear()
                Me.feederrors = Me.feederrors + 1
            End Try
        End If
        ' Every slot is rewritten on every pass. Stories left over from an earlier refresh are
        ' therefore cleared when the feed now has fewer stories or fails.
        For slot As Integer = 0 To 14
            Dim item As ToolStripItem = Me.MenuItems("ITEM" & (first + slot))
            ' Slots past the end of the lists get empty strings, so a hidden entry never keeps an
            ' old title or link.
            Me.storytitle(first + slot) = If(slot < titles.Count, titles(slot), "")
            Me.storylink(first + slot) = If(slot < links.Count, links(slot), "")
            item.Text = Me.storytitle(first + slot)
            ' Slot 0, the channel itself, is visible whenever the feed loaded. A feed that has a
            ' channel but no items shows only that one entry.
            item.Visible = (slot < titles.Count)
        Next
    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    End Sub

    Private Sub Label5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    End Sub

    Private Sub Label6_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The form is hidden first. The browser is then started by executable name, with the
        ' address passed as its argument.
        Me.Hide()
        Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
    End Sub

    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label2.MouseDown

    End Sub

    Private Sub Label3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label3.MouseDown

    End Sub

    Private Sub FEED8_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles FEED8.MouseDown

    End Sub


    Private Sub Edit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MENU6.Click

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SUBMENU20.Click
        ' MsgBox returns a MsgBoxResult, which is stored as an Integer and compared with Ok.
        ' Cancel, or closing the box, leaves the saved list untouched.
        Dim answer1 As Integer = MsgBox("Do you really want to clear ALL your saved items?", MsgBoxStyle.OkCancel, "Clear saved items?")
        If (answer1 = MsgBoxResult.Ok) Then
            ' ClearList runs before LoadLocation, and the balloon comes last, after both calls
            ' have returned.
            Form1.ClearList()
            Form1.LoadLocation()
            Me.DocTrayIcon.BalloonTipTitle = "Saved Items Cleared"
            Me.DocTrayIcon.BalloonTipText = "Your saved items are now cleared!"
            Me.DocTrayIcon.ShowBalloonTip(20)
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RegisterDocTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterDocTrayToolStripMenuItem.Click
        ' Only the exact registered string skips the purchase path. Every other value goes on to
        ' the registration form.
        If (Me.REGSTATUS = "Registered Version") Then
            MsgBox("This copy is already registered.  Thank you.", MsgBoxStyle.OkOnly, "Already registered")
        Else
            ' The form hides itself and shows Form3's default instance, setting Normal so that a
            ' minimized Form3 is restored.
            Me.Hide()
            Form3.Show()
            Form3.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub HelpOnDocTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpOnDocTrayToolStripMenuItem.Click
        Me.Hide()
        Process.Start("IExplore.exe", "http://www.vendor.example/doctrayhelp")
    End Sub

    Private Sub EditCustomFeedsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCustomFeedsToolStripMenuItem.Click
        ' The same registration gate guards FEED4 and the search entries. An unregistered user
        ' gets an OK/Cancel box in which OK opens the website, and only a registered copy reaches
        ' Form1.
        If (Me.REGSTATUS <> "Registered Version") Then
            Dim Msg As String = "Sorry customized feeds only available to registered users.  Register at our website.  Would you like to register now?" ' Define message.
            Dim Style As Integer = MsgBoxStyle.OkCancel ' Define buttons.
            Dim Title As String = "Registered users only" ' Define title.
            ' Display message.
            Dim Response As Integer = MsgBox(Msg, Style, Title)
            If Response = MsgBoxResult.Ok Then  ' User chose OK.
                Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
            Else
                Exit Sub ' User chose Cancel.
            End If
        Else
            Form1.Show()
            Form1.WindowState = FormWindowState.Normal
            Me.Hide()
        End If
    End Sub

    Private Sub AboutDocTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDocTrayToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.stopp = Now()
        ' Interval / 1000 is the tick period in seconds, and DateDiff gives the whole seconds
        ' since the last tick began. With an Interval of 1,800,000 ms and 610 s elapsed, 1800 -
        ' 610 = 1190, 1190 / 60 = 19.83, and Int gives 19 minutes.
        Me.timeleft.Text = Int(((Me.Timer1.Interval / 1000) - DateDiff("s", Me.start, Me.stopp)) / 60)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("calc.exe")        'started
    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub InternetExplorerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SUBMENU10.Click
        ' Started by name alone, so the system resolves iexplore through its own search rules.
        System.Diagnostics.Process.Start("iexplore")        'started
    End Sub

    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        System.Diagnostics.Process.Start("notepad.exe")        'started
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("calc.exe")        'started

    End Sub

    Private Sub ControlPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlPanelToolStripMenuItem.Click
        ' Windows opens the Control Panel when "control" is started by name.
        System.Diagnostics.Process.Start("control")        'started
    End Sub

    ''' <summary>
    ''' Despite its name, this handles FEED4.Click, the entry for feed 8. It applies the same
    ''' registration gate and Form1 path as the custom feed editor.
    ''' </summary>
    Private Sub ToolStripMenuItem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FEED4.Click
        If (Me.REGSTATUS <> "Registered Version") Then
            Dim Msg As String = "Sorry customized feeds only available to registered users.  Register at our website.  Would you like to register now?" ' Define message.
            Dim Style As Integer = MsgBoxStyle.OkCancel ' Define buttons.
            Dim Title As String = "Registered users only" ' Define title.
            ' Display message.
            Dim Response As Integer = MsgBox(Msg, Style, Title)
            If Response = MsgBoxResult.Ok Then  ' User chose OK.
                Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
            Else
                Exit Sub ' User chose Cancel.
            End If
        Else
            Form1.Show()
            Form1.WindowState = FormWindowState.Normal
            Me.Hide()
        End If
    End Sub

    Private Sub FEED9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FEED9.Click

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick


    End Sub


    ''' <summary>
    ''' The same registration gate and Form1 path as the custom feed editor.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        If (Me.REGSTATUS <> "Registered Version") Then
            Dim Msg As String = "Sorry customized feeds only available to registered users.  Register at our website.  Would you like to register now?" ' Define message.
            Dim Style As Integer = MsgBoxStyle.OkCancel ' Define buttons.
            Dim Title As String = "Registered users only" ' Define title.
            ' Display message.
            Dim Response As Integer = MsgBox(Msg, Style, Title)
            If Response = MsgBoxResult.Ok Then  ' User chose OK.
                Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
            Else
                Exit Sub ' User chose Cancel.
            End If
        Else
            Form1.Show()
            Form1.WindowState = FormWindowState.Normal
            Me.Hide()
        End If
    End Sub

    Private Sub FEED1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub SUBMENU00_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SUBMENU00.Click
        ' Inverts Checked by hand on each click. Timer1_Tick reads the result to decide whether
        ' the new-story balloon is shown.
        If (Me.SUBMENU00.Checked = True) Then
            Me.SUBMENU00.Checked = False
        Else
            Me.SUBMENU00.Checked = True
        End If
    End Sub

    Private Sub Doctrayicon_BalloonTipClicked(ByVal sender As Object, ByVal e As EventArgs) Handles DocTrayIcon.BalloonTipClicked
        ' The match is on the balloon's title, so clicks on the refresh and cleared balloons,
        ' which use other titles, do nothing here.
        If (Me.DocTrayIcon.BalloonTipTitle = "New Story on JAMA") Then
            ' 2 is ITEM2, slot 1 of feed 1's block: the first story, whose title Timer1_Tick put
            ' into the balloon text.
            Me.Buttonval = 2
            Me.DocTrayIcon.ShowBalloonTip(0)
            Me.DocTrayIcon.Visible = False
            ' Below 500 the value indexes storylink directly. From 500 up, 500 is subtracted and
            ' the result is passed to Form1.Loadposition, so 507 would ask for position 7.
            If Me.Buttonval < 500 Then
                Process.Start("IExplore.exe", Me.storylink(Me.Buttonval))
            Else
                Process.Start("IExplore.exe", Form1.Loadposition(Me.Buttonval - 500))
            End If
            Me.DocTrayIcon.Visible = True

        End If
    End Sub

    Private Sub Doctrayicon_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DocTrayIcon.MouseClick
        ' Only the left button opens the tray menu here, placed at the current cursor position.
        If e.Button = MouseButtons.Left Then
            Me.TrayContextMenuStrip.BringToFront()
            Me.TrayContextMenuStrip.Show(Cursor.Position)
        End If
    End Sub


    Private Sub SUBMENU00_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles SUBMENU00.MouseLeave

    End Sub

    Private Sub ToolStripMenuItem1_Click_3(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        ' The same gate as the custom feed entries, with search wording. A registered copy opens
        ' Form2's default instance and hides this form.
        If (Me.REGSTATUS <> "Registered Version") Then
            Dim Msg As String = "Sorry searching feeds only available to registered users.  Register at our website.  Would you like to register now?" ' Define message.
            Dim Style As Integer = MsgBoxStyle.OkCancel ' Define buttons.
            Dim Title As String = "Registered users only" ' Define title.
            ' Display message.
            Dim Response As Integer = MsgBox(Msg, Style, Title)
            If Response = MsgBoxResult.Ok Then  ' User chose OK.
                Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
            Else
                Exit Sub ' User chose Cancel.
            End If
        Else
            Form2.Show()
            Form2.WindowState = FormWindowState.Normal
            Me.Hide()
        End If
    End Sub

    Private Sub SUBMENU60_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SUBMENU60.Click
        ' Mirrors the saved-items clear, but for the search list held by Form2.
        Dim answer1 As Integer = MsgBox("Do you really want to clear ALL your search items?", MsgBoxStyle.OkCancel, "Clear saved items?")
        If (answer1 = MsgBoxResult.Ok) Then
            Form2.ClearList()
            Form2.LoadLocation()
            Me.DocTrayIcon.BalloonTipTitle = "Search Items Cleared"
            Me.DocTrayIcon.BalloonTipText = "Your search items are now cleared!"
            Me.DocTrayIcon.ShowBalloonTip(20)
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        ' A second entry with the same search gate and Form2 path as ToolStripMenuItem1_Click_3.
        If (Me.REGSTATUS <> "Registered Version") Then
            Dim Msg As String = "Sorry searching feeds only available to registered users.  Register at our website.  Would you like to register now?" ' Define message.
            Dim Style As Integer = MsgBoxStyle.OkCancel ' Define buttons.
            Dim Title As String = "Registered users only" ' Define title.
            ' Display message.
            Dim Response As Integer = MsgBox(Msg, Style, Title)
            If Response = MsgBoxResult.Ok Then  ' User chose OK.
                Process.Start("IExplore.exe", "http://www.vendor.example/doctray")
            Else
                Exit Sub ' User chose Cancel.
            End If
        Else
            Form2.Show()
            Form2.WindowState = FormWindowState.Normal
            Me.Hide()
        End If
    End Sub


End Class
