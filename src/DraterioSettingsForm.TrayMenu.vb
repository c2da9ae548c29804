' Runs the tray icon's context menu and the settings form that hides behind it. Most menu entries
' are numbered story items: each MouseDown handler writes its number into the shared Buttonval and
' calls Loadthebutton, which turns that number into an address and starts IExplore.exe with it,
' saving the item first on a right-click. A timer tick fetches feeds through Loadthefeed, then
' reads the shared change flags and once-counters to decide which balloon tips to show; the
' refresh menu item restarts that timer. The rest is small helpers: a character-shift
' encrypt/decrypt pair, a month-number lookup and a working-set trim.
Partial Public Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    Private Sub SettingsToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub EnabledToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        MsgBox("Some Click")
    End Sub

    Private Sub ExitToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExitToolStripMenuItem.MouseDown
        ' The icon is hidden before Application.Exit so it does not stay in the notification area
        ' after the process has gone.
        DocTrayIcon.Visible = False
        Application.Exit()
    End Sub
    Private Sub settingsOKButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub
    Private Sub settingsCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settingsCancelButton.Click
        ' LoadHeaders runs before the form is hidden, so it is the point where a cancel can bring
        ' the fields back to their loaded state.
        LoadHeaders()
        Me.WindowState = FormWindowState.Minimized  'This minimizes the form to the tray component instead of closing.
        ' Hide keeps the form instance alive rather than closing it. ToolStripMenuItem1_MouseDown
        ' depends on that when it calls Show on the same instance.
        Me.Hide()
    End Sub

    Private Sub LoadHeaders()


    End Sub

    Private Sub SoundBrowseButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

    Private Sub ToolStripMenuItem1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The menu is closed first so it does not stay open over the restored form.
        TrayContextMenuStrip.Hide()
        Me.Show()
        ' Cancel left the form Minimized, so Show alone would bring it back minimized. Setting
        ' Normal after Show restores it to full size.
        Me.WindowState = FormWindowState.Normal
    End Sub
 
    Private Sub SoundBrowserDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub ToolStripTextBox7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ToolStripMenuItem4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub AlarmDateTimePicker_ValueChanged(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Acts on the shared Buttonval, not a parameter, so every caller must set Buttonval first; e
    ''' only tells which mouse button was pressed. Below 500 opens the address at storylink(Buttonval).
    ''' 500 to 599 opens Form1.Loadposition(Buttonval - 500), and 600 to 699 opens
    ''' Form2.Loadsposition(Buttonval - 600). 900 and up is held for registered users, and 700 to
    ''' 899 opens nothing. For example, 503 opens Form1.Loadposition(3).
    ''' </summary>
    Sub Loadthebutton(ByVal e As MouseEventArgs)
        ' These two slots are overwritten with fixed addresses on every call, before the lookup
        ' below. Whatever the feed code stored at indexes 0 and 20 is therefore never the address
        ' opened for buttons 0 and 20.
        storylink(0) = "http://www.nejm.org"
        storylink(20) = "http://jama.ama-assn.org"
        Dim X As Integer
        ' The registration test is an exact string comparison against REGSTATUS. VB's And
        ' evaluates both sides, so REGSTATUS is read even when Buttonval is below 900.
        If Buttonval >= 900 And REGSTATUS <> "Registered Version" Then

            X = MsgBox("Sorry these feeds only available to registered users.  Register at our website.  Would you like to register now?", vbOKCancel, "Registered users only")
            If X = vbOK Then
                ' After the registration page is started, control falls through to the range
                ' checks below. None of them matches a value of 900 or more, so nothing else
                ' opens.
                Process.Start("IExplore.exe", "http://www.softwarevendor.example/register")
            Else
                Exit Sub
            End If

        ElseIf e.Button = Windows.Forms.MouseButtons.Right And Buttonval < 500 Then
            Form1.SaveLocation(storylink(Buttonval), storytitle(Buttonval))
            ' LoadLocation runs straight after SaveLocation, so Form1 reloads its saved list and
            ' includes the entry just written.
            Form1.LoadLocation()
            DocTrayIcon.BalloonTipTitle = "Saving your feed and opening your selection"
            DocTrayIcon.BalloonTipText = "Your feed is now saved to your favorites"
            ' A timeout of 0 leaves the balloon's display time to Windows.
            DocTrayIcon.ShowBalloonTip(0)
        End If


        ' These three Ifs are independent, not an ElseIf chain, but their ranges do not overlap,
        ' so at most one of them starts a process.
        If Buttonval < 500 Then
            Process.Start("IExplore.exe", storylink(Buttonval))
        End If
        If Buttonval < 600 And Buttonval >= 500 Then
            ' Subtracting 500 turns the button number into a zero-based position in Form1's saved
            ' list. Buttonval 500 reads position 0, and 599 reads position 99.
            Process.Start("IExplore.exe", Form1.Loadposition(Buttonval - 500))
        End If
        If Buttonval < 700 And Buttonval >= 600 Then
            ' The same offset scheme as the line above, using 600 against Form2's list. Buttonval
            ' 604 reads Form2.Loadsposition(4).
            Process.Start("IExplore.exe", Form2.Loadsposition(Buttonval - 600))
        End If
    End Sub

    Private Sub TrayContextMenuStrip_DoubleClick(sender As Object, e As System.EventArgs) Handles TrayContextMenuStrip.DoubleClick


    End Sub

    Private Sub TrayContextMenuStrip_LostFocus(sender As Object, e As System.EventArgs) Handles TrayContextMenuStrip.LostFocus

        ' Closing on focus loss stops the menu from staying open after the user clicks elsewhere
        ' on the desktop.
        TrayContextMenuStrip.Hide()


    End Sub

    Private Sub TrayContextMenuStrip_MouseLeave(sender As Object, e As System.EventArgs) Handles TrayContextMenuStrip.MouseLeave

        Dim x As Integer
        ' Each Visible counts as -1 when True and 0 when False. The second = is a comparison, not
        ' an assignment, so x is -1 when the summed visibility of SUBMENU00, SUBMENU10 and
        ' SUBMENU20 equals the summed visibility of the listed items plus SEARCH1, and 0
        ' otherwise. For example, with nothing visible both sides are 0 and x is -1. With
        ' SUBMENU10 and ITEM21 visible both sides are -1, so x is again -1. With only SUBMENU00
        ' visible it is -1 against 0, so x is 0.
        x = SUBMENU00.Visible + SUBMENU10.Visible + SUBMENU20.Visible = _
        +ITEM1.Visible + ITEM21.Visible + ITEM41.Visible + ITEM61.Visible + ITEM101.Visible + ITEM121.Visible + ITEM141.Visible + ITEM161.Visible _
         + ITEM201.Visible + ITEM221.Visible + ITEM241.Visible + ITEM261.Visible + ITEM301.Visible + ITEM321.Visible + ITEM341.Visible + ITEM361.Visible _
        + SEARCH1.Visible

        ' The menu closes on mouse-leave only in the balanced cases above. With one submenu
        ' showing and none of the listed items visible, x is 0 and the menu stays up.
        If x = -1 Then
            TrayContextMenuStrip.Hide()

        End If


    End Sub

    Private Sub TrayContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TrayContextMenuStrip.Opening

    End Sub

    Private Sub AlarmSettingsForm_Shown(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button2_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)


    End Sub

    Private Sub Button1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Button3_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub Button4_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ToolStripMenuItem79_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MENU0.MouseDown

    End Sub

    Private Sub ToolStripMenuItem2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        TrayContextMenuStrip.Hide()
    End Sub

    Private Sub ClickHereToTextPageATNToolStripMenuItem_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' Starts IExplore.exe on a fixed page. The address is a literal here, not an entry from
        ' storylink, so Buttonval plays no part.
        Process.Start("IExplore.exe", "https://callschedule.example/private/atn.php")

    End Sub

    Private Sub ITEM4_MouseDown_1(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        ' The Rotation query value chooses which schedule the page shows. ITEM14_MouseDown_1 below
        ' uses the same page with a different value.
        Process.Start("IExplore.exe", "https://callschedule.example/private/call.php?Rotation=VA+MOD")

    End Sub

    Private Sub ITEM14_MouseDown_1(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Process.Start("IExplore.exe", "https://callschedule.example/private/call.php?Rotation=VA+ICU")

    End Sub
    Sub Mainsub()


    End Sub

    Private Sub LATE8_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LATE8.MouseDown

    End Sub

    Private Sub ClickHereForLateTriageToolStripMenuItem_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' Opens a fixed page directly, again bypassing Loadthebutton and Buttonval.
        Process.Start("IExplore.exe", "http://triage.example")

    End Sub
    
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As System.EventArgs) Handles MENU7.Click 'this is the refresh click
        ' Stopping and starting Timer1 resets its countdown, so the next automatic tick is a full
        ' interval after this manual refresh rather than at the old schedule.
        Timer1.Stop()
        Timer1.Start()
        ' The refresh time goes into the shared [start] before refreshme runs, so the new fetch
        ' has the current time available in that field.
        [start] = Now
        refreshme()
    End Sub

    Private Sub Timer1_Tick_1(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' The shared error count is reset at the start of each tick, so it reflects only the
        ' fetches made in this tick.
        feederrors = 0
        ' feednumber is advanced before each call, so Loadthefeed sees each value from the current
        ' one plus 1 up to 8. Starting at 3, it is called five times, with 4, 5, 6, 7 and 8. The
        ' counter is not reset here, so once it reaches 8 later ticks skip the loop unless other
        ' code lowers it.
        Do While feednumber < 8
            feednumber = feednumber + 1
            Loadthefeed()
        Loop

        ' When changenet is 1, any pending res or late change is dropped for this tick, so neither
        ' can raise a balloon or advance its once-counter below.
        If changeres = 1 And changenet = 1 Then changeres = 0

        If changelate = 1 And changenet = 1 Then changelate = 0

        ' A late change never raises a balloon. Once oncelate has reached 1, the flag is simply
        ' cleared.
        If changelate = 1 And oncelate = 1 Then
            changelate = 0

        End If
        ' A res change shows the balloon only when onceres reached 1 on an earlier tick. This
        ' check comes before the onceres = 0 check below, so the first change is cleared there
        ' without a balloon and only later changes reach this branch.
        If changeres = 1 And onceres = 1 Then
            changeres = 0


            DocTrayIcon.BalloonTipTitle = "New Articles Posted"
            DocTrayIcon.BalloonTipText = "The RSS Feed for JAMA has changed.  Right-click to view"
            DocTrayIcon.ShowBalloonTip(1000)
        End If
        ' Same scheme for gr. If changegr is 1 on tick 1 with oncegr at 0, this branch is skipped
        ' and the block below clears the flag and sets oncegr to 1. If changegr is 1 again on tick
        ' 2, this branch shows the balloon.
        If changegr = 1 And oncegr = 1 Then
            changegr = 0

            DocTrayIcon.BalloonTipTitle = "New Articles Posted"
            DocTrayIcon.BalloonTipText = "The RSS Feed for JAMA has changed.  Right-click to view"
            DocTrayIcon.ShowBalloonTip(1000)
        End If

        ' The first change seen for each feed is taken as a baseline, not news. The flag is
        ' cleared and the counter moves from 0 to 1 with no balloon, and it is never raised past 1
        ' in this method.
        If changegr = 1 And oncegr = 0 Then
            changegr = 0
            oncegr = oncegr + 1

        End If

        If changeres = 1 And onceres = 0 Then
            changeres = 0
            onceres = onceres + 1
        End If

        ' Same baseline step for late changes. oncelate moves to 1 here, and the late branch above
        ' only clears the flag afterwards.
        If changelate = 1 And oncelate = 0 Then
            changelate = 0
            oncelate = oncelate + 1
        End If
        ' An empty storytitle(1) with changenet at 0 is treated as a failed fetch. This balloon repeats
        ' on every tick while that holds.
        If storytitle(1) = "" And changenet = 0 Then
            DocTrayIcon.BalloonTipTitle = "Unable to retrieve xml data from one or more sites"
            DocTrayIcon.BalloonTipText = "An error has occurred connecting to the server.  The website may be down or it may be a network issue"
            DocTrayIcon.ShowBalloonTip(1000)
        End If
    End Sub
    ''' <summary>
    ''' Shifts every character of the string up by 10 character codes, in place, on the ByVal copy,
    ''' and returns the result, so the caller's string is unchanged. For example, "a" (97) becomes
    ''' "k" (107) and a space (32) becomes "*" (42). Spaces are not skipped here, unlike in decrypt.
    ''' </summary>
    Function encrypt(ByVal strInput As String)
        Dim intCode As Integer
        Dim intLetter As Integer
        Dim intLength As Integer
        Dim intStart As Integer
        ' PURPOSE: This function encrypts the string passed in the strInput parameter
        intCode = 10

        intStart = 1
        intLength = Len(strInput)

        For intLetter = intStart To intLength
            ' The Mid statement replaces one character at position intLetter. The positions are
            ' 1-based, which is why the loop runs from 1 to Len.
            Mid(strInput, intLetter, 1) = Chr(Asc(Mid(strInput, intLetter, 1)) + intCode)

        Next

        encrypt = strInput

    End Function

    ''' <summary>
    ''' Shifts each character down by 7, leaves spaces alone, and maps any other code of 40 or less
    ''' onto the top of the lowercase range. For example, "h" (104) becomes "a" (97), and a code of
    ''' 35 becomes 122 - 5 = 117, which is "u".
    ''' </summary>
    Function decrypt(ByVal strInput As String)


        Dim intCode As Integer
        Dim intStart As Integer
        Dim intLength As Integer
        Dim x, y As Integer

        intCode = 7
        intStart = 1
        intLength = Len(strInput)

        For intLetter = intStart To intLength
            x = Asc(Mid(strInput, intLetter, 1))
            y = x
            ' A space is passed through unchanged. Every other character is shifted first and may
            ' then be overridden by the wrap step below.
            If x = 32 Then

            Else
                x = x - intCode


            End If
            ' The wrap test uses y, the original code, not the shifted x. For codes of 40 or less,
            ' the result is 122 - (40 - y) and the shift above is discarded. A code of 40 maps to
            ' 122, and a code of 33 maps to 115.
            If y <= 40 And y <> 32 Then  'borrow from the end of the cypher
                x = 122 - (40 - y)
            End If
            Mid(strInput, intLetter, 1) = Chr(x)
        Next

        decrypt = strInput

    End Function
    ''' <summary>
    ''' Returns the three-letter month for a month number given as text. The string is converted to
    ''' an integer index, so "3" gives "Mar" and "12" gives "Dec". Index 0 was never assigned, so
    ''' "0" returns Nothing. Numbers above 12 fall outside the array, and non-numeric text fails the
    ''' conversion.
    ''' </summary>
    Function GetM(ByVal strInput As String)
        Dim M(12) As String
        M(1) = "Jan"
        M(2) = "Feb"
        M(3) = "Mar"
        M(4) = "Apr"
        M(5) = "May"
        M(6) = "Jun"
        M(7) = "Jul"
        M(8) = "Aug"
        M(9) = "Sep"
        M(10) = "Oct"
        M(11) = "Nov"
        M(12) = "Dec"
        GetM = M(strInput)
    End Function

    ''' <summary>
    ''' Win32 call used by FlushMemory. Passing -1 for both sizes asks Windows to remove as many
    ''' pages as it can from the process working set.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As Integer, ByVal dwMaximumWorkingSetSize As Integer) As Integer

    Public Shared Sub FlushMemory()
        ' The collection runs first so freed objects do not count toward the working set that is
        ' trimmed next.
        GC.Collect()
        ' Waiting for finalizers lets objects released by them be reclaimed before the trim,
        ' rather than after.
        GC.WaitForPendingFinalizers()
        ' The working-set call is made only on the Windows NT platform family, which the
        ' PlatformID check selects.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            SetProcessWorkingSetSize(Process.GetCurrentProcess().Handle, -1, -1)
        End If
    End Sub
    ''' <summary>
    ''' Each ITEMn handler stores n in Buttonval before calling Loadthebutton, which reads it from
    ''' there, so the order of these two lines matters. All ITEM numbers here fall below 500, so
    ''' they take the storylink path.
    ''' </summary>
    Private Sub ITEM1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM1.MouseDown
        Buttonval = 1
        Loadthebutton(e)
    End Sub

    Private Sub ITEM2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM2.MouseDown
        Buttonval = 2
        Loadthebutton(e)
    End Sub
    Private Sub ITEM3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM3.MouseDown
        Buttonval = 3
        Loadthebutton(e)
    End Sub
    Private Sub ITEM4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM4.MouseDown
        Buttonval = 4
        Loadthebutton(e)
    End Sub
    Private Sub ITEM5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM5.MouseDown
        Buttonval = 5
        Loadthebutton(e)
    End Sub
    Private Sub ITEM6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM6.MouseDown
        Buttonval = 6
        Loadthebutton(e)
    End Sub
    Private Sub ITEM7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM7.MouseDown
        Buttonval = 7
        Loadthebutton(e)
    End Sub

    Private Sub ITEM8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM8.MouseDown
        Buttonval = 8
        Loadthebutton(e)
    End Sub
    Private Sub ITEM9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM9.MouseDown
        Buttonval = 9
        Loadthebutton(e)
    End Sub
    Private Sub ITEM10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM10.MouseDown
        Buttonval = 10
        Loadthebutton(e)
    End Sub
    Private Sub ITEM11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM11.MouseDown
        Buttonval = 11
        Loadthebutton(e)
    End Sub
    Private Sub ITEM12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM12.MouseDown
        Buttonval = 12
        Loadthebutton(e)
    End Sub
    Private Sub ITEM13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM13.MouseDown
        Buttonval = 13
        Loadthebutton(e)
    End Sub
    Private Sub ITEM14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM14.MouseDown
        Buttonval = 14
        Loadthebutton(e)
    End Sub

    Private Sub ITEM15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM15.MouseDown
        Buttonval = 15
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' Items are numbered in blocks: 1 to 15, then 21 to 35. The numbers index storylink and
    ''' storytitle directly, so each one must match the slot the feed loader filled for that story.
    ''' </summary>
    Private Sub ITEM21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM21.MouseDown
        Buttonval = 21
        Loadthebutton(e)
    End Sub

    Private Sub ITEM22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM22.MouseDown
        Buttonval = 22
        Loadthebutton(e)
    End Sub
    Private Sub ITEM23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM23.MouseDown
        Buttonval = 23
        Loadthebutton(e)
    End Sub
    Private Sub ITEM24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM24.MouseDown
        Buttonval = 24
        Loadthebutton(e)
    End Sub
    Private Sub ITEM25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM25.MouseDown
        Buttonval = 25
        Loadthebutton(e)
    End Sub
    Private Sub ITEM26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM26.MouseDown
        Buttonval = 26
        Loadthebutton(e)
    End Sub

    Private Sub ITEM27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM27.MouseDown
        Buttonval = 27
        Loadthebutton(e)
    End Sub
    Private Sub ITEM28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM28.MouseDown
        Buttonval = 28
        Loadthebutton(e)
    End Sub
    Private Sub ITEM29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM29.MouseDown
        Buttonval = 29
        Loadthebutton(e)
    End Sub

    Private Sub ITEM30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM30.MouseDown
        Buttonval = 30
        Loadthebutton(e)
    End Sub
    Private Sub ITEM31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM31.MouseDown
        Buttonval = 31

        Loadthebutton(e)
    End Sub
    Private Sub ITEM32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM32.MouseDown
        Buttonval = 32
        Loadthebutton(e)
    End Sub
    Private Sub ITEM33_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM33.MouseDown
        Buttonval = 33
        Loadthebutton(e)
    End Sub
    Private Sub ITEM34_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM34.MouseDown
        Buttonval = 34
        Loadthebutton(e)
    End Sub
    Private Sub ITEM35_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM35.MouseDown
        Buttonval = 35
        Loadthebutton(e)
    End Sub

    Private Sub ITEM20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Slot 20 is overwritten with a fixed address at the start of Loadthebutton, so this item
        ' opens that address whatever the feed stored there.
        Buttonval = 20
        Loadthebutton(e)
    End Sub
    Private Sub ITEM0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Slot 0 is likewise reset to a fixed address inside Loadthebutton before the lookup.
        Buttonval = 0
        Loadthebutton(e)
    End Sub

    ''' <summary>
    ''' The next block runs from 41 to 55. A right-click on any of these saves that story through
    ''' Form1, because the numbers stay below 500.
    ''' </summary>
    Private Sub ITEM41_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM41.MouseDown
        Buttonval = 41
        Loadthebutton(e)
    End Sub
    Private Sub ITEM42_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM42.MouseDown
        Buttonval = 42
        Loadthebutton(e)
    End Sub
    Private Sub ITEM43_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM43.MouseDown
        Buttonval = 43
        Loadthebutton(e)
    End Sub
    Private Sub ITEM44_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM44.MouseDown
        Buttonval = 44
        Loadthebutton(e)
    End Sub
    Private Sub ITEM45_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM45.MouseDown
        Buttonval = 45
        Loadthebutton(e)
    End Sub
    Private Sub ITEM46_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM46.MouseDown
        Buttonval = 46
        Loadthebutton(e)
    End Sub
    Private Sub ITEM47_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM47.MouseDown
        Buttonval = 47
        Loadthebutton(e)
    End Sub
    Private Sub ITEM48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM48.MouseDown
        Buttonval = 48
        Loadthebutton(e)
    End Sub
    Private Sub ITEM49_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM49.MouseDown
        Buttonval = 49
        Loadthebutton(e)
    End Sub
    Private Sub ITEM50_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM50.MouseDown
        Buttonval = 50
        Loadthebutton(e)
    End Sub
    Private Sub ITEM51_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM51.MouseDown
        Buttonval = 51
        Loadthebutton(e)
    End Sub
    Private Sub ITEM52_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM52.MouseDown
        Buttonval = 52
        Loadthebutton(e)
    End Sub
    Private Sub ITEM53_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM53.MouseDown
        Buttonval = 53
        Loadthebutton(e)
    End Sub
    Private Sub ITEM54_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM54.MouseDown
        Buttonval = 54
        Loadthebutton(e)
    End Sub
    Private Sub ITEM55_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM55.MouseDown
        Buttonval = 55
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The block from 61 to 75 follows the same numbering. The gaps between blocks are unused
    ''' slots, not items.
    ''' </summary>
    Private Sub ITEM61_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM61.MouseDown
        Buttonval = 61
        Loadthebutton(e)
    End Sub
    Private Sub ITEM62_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM62.MouseDown
        Buttonval = 62
        Loadthebutton(e)
    End Sub
    Private Sub ITEM63_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM63.MouseDown
        Buttonval = 63
        Loadthebutton(e)
    End Sub
    Private Sub ITEM64_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM64.MouseDown
        Buttonval = 64
        Loadthebutton(e)
    End Sub
    Private Sub ITEM65_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM65.MouseDown
        Buttonval = 65
        Loadthebutton(e)
    End Sub
    Private Sub ITEM66_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM66.MouseDown
        Buttonval = 66
        Loadthebutton(e)
    End Sub
    Private Sub ITEM67_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM67.MouseDown
        Buttonval = 67
        Loadthebutton(e)
    End Sub
    Private Sub ITEM68_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM68.MouseDown
        Buttonval = 68
        Loadthebutton(e)
    End Sub
    Private Sub ITEM69_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM69.MouseDown
        Buttonval = 69
        Loadthebutton(e)
    End Sub
    Private Sub ITEM70_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM70.MouseDown
        Buttonval = 70
        Loadthebutton(e)
    End Sub
    Private Sub ITEM71_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM71.MouseDown
        Buttonval = 71
        Loadthebutton(e)
    End Sub
    Private Sub ITEM72_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM72.MouseDown
        Buttonval = 72
        Loadthebutton(e)
    End Sub
    Private Sub ITEM73_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM73.MouseDown
        Buttonval = 73
        Loadthebutton(e)
    End Sub
    Private Sub ITEM74_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM74.MouseDown
        Buttonval = 74
        Loadthebutton(e)
    End Sub
    Private Sub ITEM75_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM75.MouseDown
        Buttonval = 75
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The numbering jumps to 101 here. These items still fall below 500, so they take the
    ''' storylink path and not the saved-position ranges.
    ''' </summary>
    Private Sub ITEM101_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM101.MouseDown
        Buttonval = 101
        Loadthebutton(e)
    End Sub
    Private Sub ITEM102_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM102.MouseDown
        Buttonval = 102
        Loadthebutton(e)
    End Sub
    Private Sub ITEM103_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM103.MouseDown
        Buttonval = 103
        Loadthebutton(e)
    End Sub
    Private Sub ITEM104_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM104.MouseDown
        Buttonval = 104
        Loadthebutton(e)
    End Sub
    Private Sub ITEM105_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM105.MouseDown
        Buttonval = 105
        Loadthebutton(e)
    End Sub
    Private Sub ITEM106_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM106.MouseDown
        Buttonval = 106
        Loadthebutton(e)
    End Sub
    Private Sub ITEM107_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM107.MouseDown
        Buttonval = 107
        Loadthebutton(e)
    End Sub
    Private Sub ITEM108_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM108.MouseDown
        Buttonval = 108
        Loadthebutton(e)
    End Sub
    Private Sub ITEM109_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM109.MouseDown
        Buttonval = 109
        Loadthebutton(e)
    End Sub
    Private Sub ITEM110_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM110.MouseDown
        Buttonval = 110
        Loadthebutton(e)
    End Sub
    Private Sub ITEM111_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM111.MouseDown
        Buttonval = 111
        Loadthebutton(e)
    End Sub
    Private Sub ITEM112_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM112.MouseDown
        Buttonval = 112
        Loadthebutton(e)
    End Sub
    Private Sub ITEM113_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM113.MouseDown
        Buttonval = 113
        Loadthebutton(e)
    End Sub
    Private Sub ITEM114_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM114.MouseDown
        Buttonval = 114
        Loadthebutton(e)
    End Sub
    Private Sub ITEM115_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM115.MouseDown
        Buttonval = 115
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The block from 121 to 135 keeps the same one-to-one mapping between item number and story
    ''' slot.
    ''' </summary>
    Private Sub ITEM121_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM121.MouseDown
        Buttonval = 121
        Loadthebutton(e)
    End Sub
    Private Sub ITEM122_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM122.MouseDown
        Buttonval = 122
        Loadthebutton(e)
    End Sub
    Private Sub ITEM123_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM123.MouseDown
        Buttonval = 123
        Loadthebutton(e)
    End Sub
    Private Sub ITEM124_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM124.MouseDown
        Buttonval = 124
        Loadthebutton(e)
    End Sub
    Private Sub ITEM125_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM125.MouseDown
        Buttonval = 125
        Loadthebutton(e)
    End Sub
    Private Sub ITEM126_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM126.MouseDown
        Buttonval = 126
        Loadthebutton(e)
    End Sub
    Private Sub ITEM127_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM127.MouseDown
        Buttonval = 127
        Loadthebutton(e)
    End Sub
    Private Sub ITEM128_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM128.MouseDown
        Buttonval = 128
        Loadthebutton(e)
    End Sub
    Private Sub ITEM129_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM129.MouseDown
        Buttonval = 129
        Loadthebutton(e)
    End Sub
    Private Sub ITEM130_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM130.MouseDown
        Buttonval = 130
        Loadthebutton(e)
    End Sub
    Private Sub ITEM131_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM131.MouseDown
        Buttonval = 131
        Loadthebutton(e)
    End Sub
    Private Sub ITEM132_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM132.MouseDown
        Buttonval = 132
        Loadthebutton(e)
    End Sub
    Private Sub ITEM133_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM133.MouseDown
        Buttonval = 133
        Loadthebutton(e)
    End Sub
    Private Sub ITEM134_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM134.MouseDown
        Buttonval = 134
        Loadthebutton(e)
    End Sub
    Private Sub ITEM135_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM135.MouseDown
        Buttonval = 135
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The block from 141 to 155 continues the scheme. Renumbering an item changes which story it
    ''' opens.
    ''' </summary>
    Private Sub ITEM141_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM141.MouseDown
        Buttonval = 141
        Loadthebutton(e)
    End Sub
    Private Sub ITEM142_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM142.MouseDown
        Buttonval = 142
        Loadthebutton(e)
    End Sub
    Private Sub ITEM143_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM143.MouseDown
        Buttonval = 143
        Loadthebutton(e)
    End Sub
    Private Sub ITEM144_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM144.MouseDown
        Buttonval = 144
        Loadthebutton(e)
    End Sub
    Private Sub ITEM145_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM145.MouseDown
        Buttonval = 145
        Loadthebutton(e)
    End Sub
    Private Sub ITEM146_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM146.MouseDown
        Buttonval = 146
        Loadthebutton(e)
    End Sub
    Private Sub ITEM147_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM147.MouseDown
        Buttonval = 147
        Loadthebutton(e)
    End Sub
    Private Sub ITEM148_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM148.MouseDown
        Buttonval = 148
        Loadthebutton(e)
    End Sub
    Private Sub ITEM149_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM149.MouseDown
        Buttonval = 149
        Loadthebutton(e)
    End Sub
    Private Sub ITEM150_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM150.MouseDown
        Buttonval = 150
        Loadthebutton(e)
    End Sub
    Private Sub ITEM151_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM151.MouseDown
        Buttonval = 151
        Loadthebutton(e)
    End Sub
    Private Sub ITEM152_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM152.MouseDown
        Buttonval = 152
        Loadthebutton(e)
    End Sub
    Private Sub ITEM153_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM153.MouseDown
        Buttonval = 153
        Loadthebutton(e)
    End Sub
    Private Sub ITEM154_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM154.MouseDown
        Buttonval = 154
        Loadthebutton(e)
    End Sub
    Private Sub ITEM155_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM155.MouseDown
        Buttonval = 155
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The last block starts at 161 and ends at 171. Its numbers keep every item in the range below
    ''' 500 that Loadthebutton opens from storylink.
    ''' </summary>
    Private Sub ITEM161_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM161.MouseDown
        Buttonval = 161
        Loadthebutton(e)
    End Sub
    Private Sub ITEM162_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM162.MouseDown
        Buttonval = 162
        Loadthebutton(e)
    End Sub
    Private Sub ITEM163_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM163.MouseDown
        Buttonval = 163
        Loadthebutton(e)
    End Sub
    Private Sub ITEM164_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM164.MouseDown
        Buttonval = 164
        Loadthebutton(e)
    End Sub
    Private Sub ITEM165_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM165.MouseDown
        Buttonval = 165
        Loadthebutton(e)
    End Sub
    Private Sub ITEM166_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM166.MouseDown
        Buttonval = 166
        Loadthebutton(e)
    End Sub
    Private Sub ITEM167_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM167.MouseDown
        Buttonval = 167
        Loadthebutton(e)
    End Sub
    Private Sub ITEM168_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM168.MouseDown
        Buttonval = 168
        Loadthebutton(e)
    End Sub
    Private Sub ITEM169_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM169.MouseDown
        Buttonval = 169
        Loadthebutton(e)
    End Sub
    Private Sub ITEM170_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM170.MouseDown
        Buttonval = 170
        Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' ITEM171 is the highest story number wired here. A higher item would still need a value below
    ''' 500 to open from storylink.
    ''' </summary>
    Private Sub ITEM171_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM171.MouseDown
        Buttonval = 171
        Loadthebutton(e)
    End Sub

End Class
