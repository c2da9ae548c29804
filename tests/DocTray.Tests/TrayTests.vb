Imports System.IO

''' <summary>
''' The start, the window and the tray menu's own commands.
''' </summary>
Public Class TrayTests

    <Fact>
    Public Sub StartMakesTheTrayFormTheMainFormAndDoesTheFirstRefresh()
        ' Clearing the default instance makes My.Forms build a new tray form, as it would on a
        ' real start.
        Forms.DraterioSettingsForm = Nothing
        Dim app As New Global.DocTray.My.MyApplication()
        ' OnCreateMainForm is what the application framework calls at start-up; it makes the tray
        ' form the MainForm.
        Raise(app, "OnCreateMainForm")
        Dim tray = Forms.DraterioSettingsForm
        ' MainForm is not public, so reflection reads it.
        Assert.Same(tray, app.GetType().GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app))
        ' Out of sight from the start; without a window manager, X keeps no minimized state to read back.
        Assert.Equal(FormWindowState.Minimized, tray.WindowState)
        Assert.False(tray.ShowInTaskbar)
        ' Showing the form runs its start-up work: the first refresh, the ready balloon, the
        ' visible icon and a started timer.
        tray.Show()
        Assert.Equal("DocTray is ready to use!", tray.DocTrayIcon.BalloonTipTitle)
        Assert.Equal("Your feeds are now refreshed", tray.DocTrayIcon.BalloonTipText)
        Assert.Equal("JAMA Current Issue", tray.ITEM1.Text)
        Assert.True(tray.DocTrayIcon.Visible)
        Assert.True(tray.Timer1.Enabled)
        ' The timer is stopped so that it cannot refresh during the tests that follow.
        tray.Timer1.Stop()
        tray.Hide()
    End Sub

    <Fact>
    Public Sub AlertsItemTogglesItsCheck()
        Dim tray = Forms.DraterioSettingsForm
        Dim before As Boolean = tray.SUBMENU00.Checked
        ' Each click flips Checked, so two clicks restore the starting value.
        tray.SUBMENU00.PerformClick()
        Assert.Equal(Not before, tray.SUBMENU00.Checked)
        tray.SUBMENU00.PerformClick()
        Assert.Equal(before, tray.SUBMENU00.Checked)
    End Sub

    <Fact>
    Public Sub AboutShowsMinutesToTheNextRefreshAndCancelHidesTheWindow()
        Dim tray = Forms.DraterioSettingsForm
        tray.Show()
        tray.Timer1.Stop()
        ' With the hour between refreshes that TickOnce sets, 3600 minus 630 seconds leaves 2970
        ' s, which is 49.5 minutes. About shows 49, dropping the fraction.
        tray.start = Now.AddSeconds(-630)
        tray.AboutDocTrayToolStripMenuItem.PerformClick()
        Assert.True(tray.Visible)
        Assert.Equal("49", tray.timeleft.Text)
        ' Cancel only hides the window, which is why a double-click on the icon can show it again.
        tray.settingsCancelButton.PerformClick()
        Assert.False(tray.Visible)
        Raise(tray.DocTrayIcon, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(tray.Visible)
        tray.Hide()
        ' A single left click on the icon opens the tray menu instead of the window.
        Raise(tray.DocTrayIcon, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(tray.TrayContextMenuStrip.Visible)
        tray.TrayContextMenuStrip.Hide()
    End Sub

    <Fact>
    Public Sub RegisterOpensTheRegistrationWindowOnlyWhenUnregistered()
        Dim tray = Forms.DraterioSettingsForm
        tray.REGSTATUS = "Registered Version"
        ' For a registered copy, the Register item shows the "Already registered" box and leaves
        ' Form3 closed.
        Assert.Equal("Already registered", Answer(DialogResult.OK, Sub() tray.RegisterDocTrayToolStripMenuItem.PerformClick()))
        Assert.False(Forms.Form3.Visible)
        tray.REGSTATUS = Nothing
        tray.RegisterDocTrayToolStripMenuItem.PerformClick()
        Assert.True(Forms.Form3.Visible)
        Forms.Form3.Hide()
    End Sub

    <Fact>
    Public Sub FeedsFrom900UpAskAnUnregisteredUserToRegister()
        Dim tray = Forms.DraterioSettingsForm
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Dim title As String = Nothing
        ' Buttonval 900 and above asks an unregistered user to register. OK opens the registration
        ' page, Cancel opens nothing, and a registered copy shows no box.
        tray.Buttonval = 900
        Assert.Equal("IExplore.exe http://www.softwarevendor.example/register", Opened(Sub() title = Answer(DialogResult.OK, Sub() tray.Loadthebutton(click))))
        Assert.Equal("Registered users only", title)
        ' Opened waits two seconds and returns "" because no program reported.
        Assert.Equal("", Opened(Sub() Answer(DialogResult.Cancel, Sub() tray.Loadthebutton(click))))
        tray.REGSTATUS = "Registered Version"
        Assert.Null(Answer(DialogResult.OK, Sub() tray.Loadthebutton(click)))
        tray.REGSTATUS = Nothing
    End Sub

    <Fact>
    Public Sub HelpAndTheWindowsLinkOpenTheVendorPages()
        Dim tray = Forms.DraterioSettingsForm
        Assert.Equal("IExplore.exe http://www.vendor.example/doctrayhelp", Opened(Sub() tray.HelpOnDocTrayToolStripMenuItem.PerformClick()))
        ' The window's link label is clicked through OnLinkClicked on its first link.
        Assert.Equal("IExplore.exe http://www.vendor.example/doctray", Opened(Sub() Raise(tray.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(tray.LinkLabel1.Links(0)))))
    End Sub

    <Fact>
    Public Sub LaunchersStartTheirPrograms()
        Dim tray = Forms.DraterioSettingsForm
        ' Each launcher starts its program by name. The programs found first on PATH write the
        ' name to OPENED_LOG.
        Assert.Equal("iexplore", Opened(Sub() tray.SUBMENU10.PerformClick()))
        Assert.Equal("notepad.exe", Opened(Sub() tray.NotepadToolStripMenuItem.PerformClick()))
        Assert.Equal("calc.exe", Opened(Sub() tray.CalculatorToolStripMenuItem.PerformClick()))
        Assert.Equal("control", Opened(Sub() tray.ControlPanelToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub ExitHidesTheIconAndClosesTheProgram()
        Dim tray = Forms.DraterioSettingsForm
        tray.Show()
        tray.Timer1.Stop()
        ' Exit hides the icon and disposes the tray form. My.Forms makes a new default instance
        ' the next time a test reads DraterioSettingsForm.
        Press(tray.ExitToolStripMenuItem)
        Assert.False(tray.DocTrayIcon.Visible)
        Assert.True(tray.IsDisposed)
        ' Application.Exit leaves a quit for this thread's next message loop: take it here, so that
        ' the dialogs of the tests after this one run.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TrayMenuClosesOnLostFocusAndOnLeavingWithNoSubmenuOpen()
        Dim tray = Forms.DraterioSettingsForm
        Dim menu As ContextMenuStrip = tray.TrayContextMenuStrip
        menu.Show(0, 0)
        ' Losing focus hides the tray menu.
        Raise(menu, "OnLostFocus", EventArgs.Empty)
        Assert.False(menu.Visible)
        menu.Show(0, 0)
        tray.MENU0.ShowDropDown()
        ' While a submenu is open, leaving the menu keeps it shown. Once the submenu is closed,
        ' leaving hides it.
        Raise(menu, "OnMouseLeave", EventArgs.Empty)
        Assert.True(menu.Visible)
        tray.MENU0.HideDropDown()
        Raise(menu, "OnMouseLeave", EventArgs.Empty)
        Assert.False(menu.Visible)
    End Sub

    <Fact>
    Public Sub EncryptShiftsUpTenAndDecryptDownSeven()
        Dim tray = Forms.DraterioSettingsForm
        ' encrypt adds 10 to each character code, so a (97) becomes k (107). decrypt takes away 7,
        ' so k becomes d, and a round trip ends 3 above the start.
        Assert.Equal("klm", tray.encrypt("abc"))
        Assert.Equal("def", tray.decrypt("klm"))
    End Sub

    <Fact>
    Public Sub DecryptWrapsCodesUpTo40AndKeepsSpaces()
        ' For codes up to 40, decrypt wraps upward by 82: ! (33) becomes s (115) and ( (40)
        ' becomes z (122). Spaces are kept.
        Assert.Equal("s z", Forms.DraterioSettingsForm.decrypt("! ("))
    End Sub

    <Fact>
    Public Sub GetMNamesTheMonthsOneToTwelveOnly()
        Dim tray = Forms.DraterioSettingsForm
        Assert.Equal("Jan", tray.GetM("1"))
        Assert.Equal("Dec", tray.GetM("12"))
        ' Month "0" gives Nothing, and "13" runs past the names and throws.
        Assert.Null(tray.GetM("0"))
        Assert.Throws(Of IndexOutOfRangeException)(Function() tray.GetM("13"))
    End Sub

    <Fact>
    Public Sub FlushMemoryLeavesTheWindowsCallToWindows()
        ' FlushMemory must return without throwing on this platform.
        Assert.Null(Record.Exception(Sub() Global.DocTray.DraterioSettingsForm.FlushMemory()))
    End Sub

    <Fact>
    Public Sub Module1EncryptsAFileThatDecryptsBackWithTheKey()
        Dim key As String = Global.DocTray.Module1.GenerateKey()
        Dim secret As String = Path.GetTempFileName()
        ' The encrypted file no longer holds the plain text, and DecryptFile with the same key
        ' gets it back.
        Global.DocTray.Module1.EncryptFile("", secret, key, "Saved story")
        Assert.DoesNotContain("Saved story", File.ReadAllText(secret))
        Assert.Equal("Saved story", Global.DocTray.Module1.DecryptFile(secret, key))
        Assert.Null(Record.Exception(Sub() Global.DocTray.Module1.Main()))
        ' A key keeps its bytes above 127, and they change what it encrypts.
        Assert.Contains(Enumerable.Range(0, 8).Select(Function(i) Global.DocTray.Module1.GenerateKey()), Function(k) k.Any(Function(c) AscW(c) > 127))
        Dim other As String = Path.GetTempFileName()
        Global.DocTray.Module1.EncryptFile("", secret, "Sample" & ChrW(200) & ChrW(200), "Saved story")
        Global.DocTray.Module1.EncryptFile("", other, "Sample" & ChrW(202) & ChrW(202), "Saved story")
        ' Two keys that differ only in their high characters give different bytes, so those
        ' characters take part in the encryption.
        Assert.NotEqual(File.ReadAllBytes(secret), File.ReadAllBytes(other))
    End Sub

End Class
