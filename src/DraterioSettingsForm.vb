' A partial Windows Forms class that declares the form's menu items, a text box and labels, and a
' key press handler that blocks typed characters. When the form loads, it saves the current time
' in start, calls refreshme once and then starts Timer1.
Partial Public Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SAVE9 to SAVE19 are declared WithEvents, so handlers in this class can bind to their events
    ''' with Handles clauses; Friend lets code elsewhere in the same assembly reach them.
    ''' </summary>
    Friend WithEvents SAVE9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SUBMENU60 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SEARCH0 to SEARCH19 are also WithEvents, so each menu item's events can be bound with
    ''' Handles.
    ''' </summary>
    Friend WithEvents SEARCH1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEARCH0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timeleft As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Setting Handled to True stops the control from processing the typed character, so key
    ''' presses never change the text; with no Handles clause, this handler runs only if AddHandler
    ''' attaches it to an event.
    ''' </summary>
    Private Sub Combobox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Disable editing the combobox's text
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The first refresh, then the timer that repeats it.
    ''' </summary>
    Private Sub DraterioSettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' start is set before the first refresh, so refreshme and any later code that reads start
        ' already see the load time.
        start = Now
        refreshme()
        ' The timer starts only after the first refreshme call returns, so no tick can run before
        ' that initial refresh.
        Timer1.Start()
    End Sub

    Private Sub AlarmSettingsForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AlarmSettingsForm_AutoSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
