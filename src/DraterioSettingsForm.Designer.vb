<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DocTrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents settingsCancelButton As System.Windows.Forms.Button
    Friend WithEvents TrayContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MENU0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATE10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ITEM24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM12, ITEM13, ITEM14, ITEM15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM41, ITEM42, ITEM43, ITEM44, ITEM45, ITEM46, ITEM47, ITEM48, ITEM49, ITEM50, ITEM51, ITEM52, ITEM53, ITEM54, ITEM55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM61, ITEM62, ITEM63, ITEM64, ITEM65, ITEM66, ITEM67, ITEM68, ITEM69, ITEM70, ITEM71, ITEM72, ITEM73, ITEM74, ITEM75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM101, ITEM102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM155 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM161, ITEM162, ITEM163, ITEM164, ITEM165, ITEM166, ITEM167, ITEM168, ITEM169, ITEM170, ITEM171, ITEM172, ITEM173, ITEM174, ITEM175 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM201, ITEM202, ITEM203, ITEM204, ITEM205, ITEM206, ITEM207, ITEM208, ITEM209, ITEM210, ITEM211, ITEM212, ITEM213, ITEM214, ITEM215 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM221, ITEM222, ITEM223, ITEM224, ITEM225, ITEM226, ITEM227, ITEM228, ITEM229, ITEM230, ITEM231, ITEM232, ITEM233, ITEM234, ITEM235 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM241, ITEM242, ITEM243, ITEM244, ITEM245, ITEM246, ITEM247, ITEM248, ITEM249, ITEM250, ITEM251, ITEM252, ITEM253, ITEM254, ITEM255 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM261, ITEM262, ITEM263, ITEM264, ITEM265, ITEM266, ITEM267, ITEM268, ITEM269, ITEM270, ITEM271, ITEM272, ITEM273, ITEM274, ITEM275 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM301, ITEM302, ITEM303, ITEM304, ITEM305, ITEM306, ITEM307, ITEM308, ITEM309, ITEM310, ITEM311, ITEM312, ITEM313, ITEM314, ITEM315 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM321, ITEM322, ITEM323, ITEM324, ITEM325, ITEM326, ITEM327, ITEM328, ITEM329, ITEM330, ITEM331, ITEM332, ITEM333, ITEM334, ITEM335 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM341, ITEM342, ITEM343, ITEM344, ITEM345, ITEM346, ITEM347, ITEM348, ITEM349, ITEM350, ITEM351, ITEM352, ITEM353, ITEM354, ITEM355 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM361, ITEM362, ITEM363, ITEM364, ITEM365, ITEM366, ITEM367, ITEM368, ITEM369, ITEM370, ITEM371, ITEM372, ITEM373, ITEM374, ITEM375 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAVE0, SAVE1, SAVE2, SAVE3, SAVE4, SAVE5, SAVE6, SAVE7, SAVE8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SUBMENU10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SUBMENU20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCustomFeedsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotepadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterDocTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpOnDocTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutDocTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tray menu's items by name, in whichever submenu they are: the feed loader and the saved
    ''' and search lists find their items here.
    ''' </summary>
    Friend ReadOnly MenuItems As New Dictionary(Of String, System.Windows.Forms.ToolStripMenuItem)

    ''' <summary>
    ''' Adds a menu item to a menu, and to MenuItems, under the name of its field.
    ''' </summary>
    Private Function AddItem(ByVal menu As System.Windows.Forms.ToolStripItemCollection, ByVal name As String, Optional ByVal text As String = "") As System.Windows.Forms.ToolStripMenuItem
        AddItem = New System.Windows.Forms.ToolStripMenuItem(text)
        AddItem.Name = name
        menu.Add(AddItem)
        Me.MenuItems.Add(name, AddItem)
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TrayContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DocTrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.DocTrayIcon.ContextMenuStrip = Me.TrayContextMenuStrip
        Me.DocTrayIcon.Icon = System.Drawing.Icon.FromHandle(My.Resources.rss_feed.GetHicon())
        Me.DocTrayIcon.Text = "DocTray"
        Me.DocTrayIcon.Visible = True
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIcon1.Icon = System.Drawing.Icon.FromHandle(My.Resources.xml_button.GetHicon())
        Me.NotifyIcon1.Text = "DocTray is refreshing your feeds"
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1.Interval = 3600000
        Dim menu As System.Windows.Forms.ToolStripItemCollection = Me.TrayContextMenuStrip.Items
        Dim custom As System.Windows.Forms.ToolStripItemCollection = Nothing
        Dim submenu As System.Windows.Forms.ToolStripItemCollection
        submenu = AddItem(menu, "JAMA", "JAMA").DropDownItems
        Me.ITEM1 = AddItem(submenu, "ITEM1")
        Me.ITEM2 = AddItem(submenu, "ITEM2")
        Me.ITEM3 = AddItem(submenu, "ITEM3")
        Me.ITEM4 = AddItem(submenu, "ITEM4")
        Me.ITEM5 = AddItem(submenu, "ITEM5")
        Me.ITEM6 = AddItem(submenu, "ITEM6")
        Me.ITEM7 = AddItem(submenu, "ITEM7")
        Me.ITEM8 = AddItem(submenu, "ITEM8")
        Me.ITEM9 = AddItem(submenu, "ITEM9")
        Me.ITEM10 = AddItem(submenu, "ITEM10")
        Me.ITEM11 = AddItem(submenu, "ITEM11")
        Me.ITEM12 = AddItem(submenu, "ITEM12")
        Me.ITEM13 = AddItem(submenu, "ITEM13")
        Me.ITEM14 = AddItem(submenu, "ITEM14")
        Me.ITEM15 = AddItem(submenu, "ITEM15")
        submenu = AddItem(menu, "ARCHINTE", "Archives of Internal Medicine").DropDownItems
        Me.ITEM21 = AddItem(submenu, "ITEM21")
        Me.ITEM22 = AddItem(submenu, "ITEM22")
        Me.ITEM23 = AddItem(submenu, "ITEM23")
        Me.ITEM24 = AddItem(submenu, "ITEM24")
        Me.ITEM25 = AddItem(submenu, "ITEM25")
        Me.ITEM26 = AddItem(submenu, "ITEM26")
        Me.ITEM27 = AddItem(submenu, "ITEM27")
        Me.ITEM28 = AddItem(submenu, "ITEM28")
        Me.ITEM29 = AddItem(submenu, "ITEM29")
        Me.ITEM30 = AddItem(submenu, "ITEM30")
        Me.ITEM31 = AddItem(submenu, "ITEM31")
        Me.ITEM32 = AddItem(submenu, "ITEM32")
        Me.ITEM33 = AddItem(submenu, "ITEM33")
        Me.ITEM34 = AddItem(submenu, "ITEM34")
        Me.ITEM35 = AddItem(submenu, "ITEM35")
        submenu = AddItem(menu, "NEJM", "NEJM").DropDownItems
        Me.ITEM41 = AddItem(submenu, "ITEM41")
        Me.ITEM42 = AddItem(submenu, "ITEM42")
        Me.ITEM43 = AddItem(submenu, "ITEM43")
        Me.ITEM44 = AddItem(submenu, "ITEM44")
        Me.ITEM45 = AddItem(submenu, "ITEM45")
        Me.ITEM46 = AddItem(submenu, "ITEM46")
        Me.ITEM47 = AddItem(submenu, "ITEM47")
        Me.ITEM48 = AddItem(submenu, "ITEM48")
        Me.ITEM49 = AddItem(submenu, "ITEM49")
        Me.ITEM50 = AddItem(submenu, "ITEM50")
        Me.ITEM51 = AddItem(submenu, "ITEM51")
        Me.ITEM52 = AddItem(submenu, "ITEM52")
        Me.ITEM53 = AddItem(submenu, "ITEM53")
        Me.ITEM54 = AddItem(submenu, "ITEM54")
        Me.ITEM55 = AddItem(submenu, "ITEM55")
        submenu = AddItem(menu, "AAFP", "AAFP").DropDownItems
        Me.ITEM61 = AddItem(submenu, "ITEM61")
        Me.ITEM62 = AddItem(submenu, "ITEM62")
        Me.ITEM63 = AddItem(submenu, "ITEM63")
        Me.ITEM64 = AddItem(submenu, "ITEM64")
        Me.ITEM65 = AddItem(submenu, "ITEM65")
        Me.ITEM66 = AddItem(submenu, "ITEM66")
        Me.ITEM67 = AddItem(submenu, "ITEM67")
        Me.ITEM68 = AddItem(submenu, "ITEM68")
        Me.ITEM69 = AddItem(submenu, "ITEM69")
        Me.ITEM70 = AddItem(submenu, "ITEM70")
        Me.ITEM71 = AddItem(submenu, "ITEM71")
        Me.ITEM72 = AddItem(submenu, "ITEM72")
        Me.ITEM73 = AddItem(submenu, "ITEM73")
        Me.ITEM74 = AddItem(submenu, "ITEM74")
        Me.ITEM75 = AddItem(submenu, "ITEM75")
        custom = AddItem(menu, "CUSTOM", "Custom Feeds").DropDownItems
        Me.ToolStripMenuItem13 = AddItem(custom, "ToolStripMenuItem13", "Add custom feeds...")
        Me.EditCustomFeedsToolStripMenuItem = AddItem(custom, "EditCustomFeedsToolStripMenuItem", "Edit custom feeds...")
        Me.FEED1 = AddItem(custom, "FEED1")
        submenu = Me.FEED1.DropDownItems
        Me.ITEM101 = AddItem(submenu, "ITEM101")
        Me.ITEM102 = AddItem(submenu, "ITEM102")
        Me.ITEM103 = AddItem(submenu, "ITEM103")
        Me.ITEM104 = AddItem(submenu, "ITEM104")
        Me.ITEM105 = AddItem(submenu, "ITEM105")
        Me.ITEM106 = AddItem(submenu, "ITEM106")
        Me.ITEM107 = AddItem(submenu, "ITEM107")
        Me.ITEM108 = AddItem(submenu, "ITEM108")
        Me.ITEM109 = AddItem(submenu, "ITEM109")
        Me.ITEM110 = AddItem(submenu, "ITEM110")
        Me.ITEM111 = AddItem(submenu, "ITEM111")
        Me.ITEM112 = AddItem(submenu, "ITEM112")
        Me.ITEM113 = AddItem(submenu, "ITEM113")
        Me.ITEM114 = AddItem(submenu, "ITEM114")
        Me.ITEM115 = AddItem(submenu, "ITEM115")
        Me.FEED2 = AddItem(custom, "FEED2")
        submenu = Me.FEED2.DropDownItems
        Me.ITEM121 = AddItem(submenu, "ITEM121")
        Me.ITEM122 = AddItem(submenu, "ITEM122")
        Me.ITEM123 = AddItem(submenu, "ITEM123")
        Me.ITEM124 = AddItem(submenu, "ITEM124")
        Me.ITEM125 = AddItem(submenu, "ITEM125")
        Me.ITEM126 = AddItem(submenu, "ITEM126")
        Me.ITEM127 = AddItem(submenu, "ITEM127")
        Me.ITEM128 = AddItem(submenu, "ITEM128")
        Me.ITEM129 = AddItem(submenu, "ITEM129")
        Me.ITEM130 = AddItem(submenu, "ITEM130")
        Me.ITEM131 = AddItem(submenu, "ITEM131")
        Me.ITEM132 = AddItem(submenu, "ITEM132")
        Me.ITEM133 = AddItem(submenu, "ITEM133")
        Me.ITEM134 = AddItem(submenu, "ITEM134")
        Me.ITEM135 = AddItem(submenu, "ITEM135")
        Me.FEED3 = AddItem(custom, "FEED3")
        submenu = Me.FEED3.DropDownItems
        Me.ITEM141 = AddItem(submenu, "ITEM141")
        Me.ITEM142 = AddItem(submenu, "ITEM142")
        Me.ITEM143 = AddItem(submenu, "ITEM143")
        Me.ITEM144 = AddItem(submenu, "ITEM144")
        Me.ITEM145 = AddItem(submenu, "ITEM145")
        Me.ITEM146 = AddItem(submenu, "ITEM146")
        Me.ITEM147 = AddItem(submenu, "ITEM147")
        Me.ITEM148 = AddItem(submenu, "ITEM148")
        Me.ITEM149 = AddItem(submenu, "ITEM149")
        Me.ITEM150 = AddItem(submenu, "ITEM150")
        Me.ITEM151 = AddItem(submenu, "ITEM151")
        Me.ITEM152 = AddItem(submenu, "ITEM152")
        Me.ITEM153 = AddItem(submenu, "ITEM153")
        Me.ITEM154 = AddItem(submenu, "ITEM154")
        Me.ITEM155 = AddItem(submenu, "ITEM155")
        Me.FEED4 = AddItem(custom, "FEED4")
        submenu = Me.FEED4.DropDownItems
        Me.ITEM161 = AddItem(submenu, "ITEM161")
        Me.ITEM162 = AddItem(submenu, "ITEM162")
        Me.ITEM163 = AddItem(submenu, "ITEM163")
        Me.ITEM164 = AddItem(submenu, "ITEM164")
        Me.ITEM165 = AddItem(submenu, "ITEM165")
        Me.ITEM166 = AddItem(submenu, "ITEM166")
        Me.ITEM167 = AddItem(submenu, "ITEM167")
        Me.ITEM168 = AddItem(submenu, "ITEM168")
        Me.ITEM169 = AddItem(submenu, "ITEM169")
        Me.ITEM170 = AddItem(submenu, "ITEM170")
        Me.ITEM171 = AddItem(submenu, "ITEM171")
        Me.ITEM172 = AddItem(submenu, "ITEM172")
        Me.ITEM173 = AddItem(submenu, "ITEM173")
        Me.ITEM174 = AddItem(submenu, "ITEM174")
        Me.ITEM175 = AddItem(submenu, "ITEM175")
        Me.FEED5 = AddItem(custom, "FEED5")
        submenu = Me.FEED5.DropDownItems
        Me.ITEM201 = AddItem(submenu, "ITEM201")
        Me.ITEM202 = AddItem(submenu, "ITEM202")
        Me.ITEM203 = AddItem(submenu, "ITEM203")
        Me.ITEM204 = AddItem(submenu, "ITEM204")
        Me.ITEM205 = AddItem(submenu, "ITEM205")
        Me.ITEM206 = AddItem(submenu, "ITEM206")
        Me.ITEM207 = AddItem(submenu, "ITEM207")
        Me.ITEM208 = AddItem(submenu, "ITEM208")
        Me.ITEM209 = AddItem(submenu, "ITEM209")
        Me.ITEM210 = AddItem(submenu, "ITEM210")
        Me.ITEM211 = AddItem(submenu, "ITEM211")
        Me.ITEM212 = AddItem(submenu, "ITEM212")
        Me.ITEM213 = AddItem(submenu, "ITEM213")
        Me.ITEM214 = AddItem(submenu, "ITEM214")
        Me.ITEM215 = AddItem(submenu, "ITEM215")
        Me.FEED6 = AddItem(custom, "FEED6")
        submenu = Me.FEED6.DropDownItems
        Me.ITEM221 = AddItem(submenu, "ITEM221")
        Me.ITEM222 = AddItem(submenu, "ITEM222")
        Me.ITEM223 = AddItem(submenu, "ITEM223")
        Me.ITEM224 = AddItem(submenu, "ITEM224")
        Me.ITEM225 = AddItem(submenu, "ITEM225")
        Me.ITEM226 = AddItem(submenu, "ITEM226")
        Me.ITEM227 = AddItem(submenu, "ITEM227")
        Me.ITEM228 = AddItem(submenu, "ITEM228")
        Me.ITEM229 = AddItem(submenu, "ITEM229")
        Me.ITEM230 = AddItem(submenu, "ITEM230")
        Me.ITEM231 = AddItem(submenu, "ITEM231")
        Me.ITEM232 = AddItem(submenu, "ITEM232")
        Me.ITEM233 = AddItem(submenu, "ITEM233")
        Me.ITEM234 = AddItem(submenu, "ITEM234")
        Me.ITEM235 = AddItem(submenu, "ITEM235")
        Me.FEED7 = AddItem(custom, "FEED7")
        submenu = Me.FEED7.DropDownItems
        Me.ITEM241 = AddItem(submenu, "ITEM241")
        Me.ITEM242 = AddItem(submenu, "ITEM242")
        Me.ITEM243 = AddItem(submenu, "ITEM243")
        Me.ITEM244 = AddItem(submenu, "ITEM244")
        Me.ITEM245 = AddItem(submenu, "ITEM245")
        Me.ITEM246 = AddItem(submenu, "ITEM246")
        Me.ITEM247 = AddItem(submenu, "ITEM247")
        Me.ITEM248 = AddItem(submenu, "ITEM248")
        Me.ITEM249 = AddItem(submenu, "ITEM249")
        Me.ITEM250 = AddItem(submenu, "ITEM250")
        Me.ITEM251 = AddItem(submenu, "ITEM251")
        Me.ITEM252 = AddItem(submenu, "ITEM252")
        Me.ITEM253 = AddItem(submenu, "ITEM253")
        Me.ITEM254 = AddItem(submenu, "ITEM254")
        Me.ITEM255 = AddItem(submenu, "ITEM255")
        Me.FEED8 = AddItem(custom, "FEED8")
        submenu = Me.FEED8.DropDownItems
        Me.ITEM261 = AddItem(submenu, "ITEM261")
        Me.ITEM262 = AddItem(submenu, "ITEM262")
        Me.ITEM263 = AddItem(submenu, "ITEM263")
        Me.ITEM264 = AddItem(submenu, "ITEM264")
        Me.ITEM265 = AddItem(submenu, "ITEM265")
        Me.ITEM266 = AddItem(submenu, "ITEM266")
        Me.ITEM267 = AddItem(submenu, "ITEM267")
        Me.ITEM268 = AddItem(submenu, "ITEM268")
        Me.ITEM269 = AddItem(submenu, "ITEM269")
        Me.ITEM270 = AddItem(submenu, "ITEM270")
        Me.ITEM271 = AddItem(submenu, "ITEM271")
        Me.ITEM272 = AddItem(submenu, "ITEM272")
        Me.ITEM273 = AddItem(submenu, "ITEM273")
        Me.ITEM274 = AddItem(submenu, "ITEM274")
        Me.ITEM275 = AddItem(submenu, "ITEM275")
        Me.FEED9 = AddItem(custom, "FEED9")
        submenu = Me.FEED9.DropDownItems
        Me.ITEM301 = AddItem(submenu, "ITEM301")
        Me.ITEM302 = AddItem(submenu, "ITEM302")
        Me.ITEM303 = AddItem(submenu, "ITEM303")
        Me.ITEM304 = AddItem(submenu, "ITEM304")
        Me.ITEM305 = AddItem(submenu, "ITEM305")
        Me.ITEM306 = AddItem(submenu, "ITEM306")
        Me.ITEM307 = AddItem(submenu, "ITEM307")
        Me.ITEM308 = AddItem(submenu, "ITEM308")
        Me.ITEM309 = AddItem(submenu, "ITEM309")
        Me.ITEM310 = AddItem(submenu, "ITEM310")
        Me.ITEM311 = AddItem(submenu, "ITEM311")
        Me.ITEM312 = AddItem(submenu, "ITEM312")
        Me.ITEM313 = AddItem(submenu, "ITEM313")
        Me.ITEM314 = AddItem(submenu, "ITEM314")
        Me.ITEM315 = AddItem(submenu, "ITEM315")
        Me.FEED10 = AddItem(custom, "FEED10")
        submenu = Me.FEED10.DropDownItems
        Me.ITEM321 = AddItem(submenu, "ITEM321")
        Me.ITEM322 = AddItem(submenu, "ITEM322")
        Me.ITEM323 = AddItem(submenu, "ITEM323")
        Me.ITEM324 = AddItem(submenu, "ITEM324")
        Me.ITEM325 = AddItem(submenu, "ITEM325")
        Me.ITEM326 = AddItem(submenu, "ITEM326")
        Me.ITEM327 = AddItem(submenu, "ITEM327")
        Me.ITEM328 = AddItem(submenu, "ITEM328")
        Me.ITEM329 = AddItem(submenu, "ITEM329")
        Me.ITEM330 = AddItem(submenu, "ITEM330")
        Me.ITEM331 = AddItem(submenu, "ITEM331")
        Me.ITEM332 = AddItem(submenu, "ITEM332")
        Me.ITEM333 = AddItem(submenu, "ITEM333")
        Me.ITEM334 = AddItem(submenu, "ITEM334")
        Me.ITEM335 = AddItem(submenu, "ITEM335")
        Me.FEED11 = AddItem(custom, "FEED11")
        submenu = Me.FEED11.DropDownItems
        Me.ITEM341 = AddItem(submenu, "ITEM341")
        Me.ITEM342 = AddItem(submenu, "ITEM342")
        Me.ITEM343 = AddItem(submenu, "ITEM343")
        Me.ITEM344 = AddItem(submenu, "ITEM344")
        Me.ITEM345 = AddItem(submenu, "ITEM345")
        Me.ITEM346 = AddItem(submenu, "ITEM346")
        Me.ITEM347 = AddItem(submenu, "ITEM347")
        Me.ITEM348 = AddItem(submenu, "ITEM348")
        Me.ITEM349 = AddItem(submenu, "ITEM349")
        Me.ITEM350 = AddItem(submenu, "ITEM350")
        Me.ITEM351 = AddItem(submenu, "ITEM351")
        Me.ITEM352 = AddItem(submenu, "ITEM352")
        Me.ITEM353 = AddItem(submenu, "ITEM353")
        Me.ITEM354 = AddItem(submenu, "ITEM354")
        Me.ITEM355 = AddItem(submenu, "ITEM355")
        Me.FEED12 = AddItem(custom, "FEED12")
        submenu = Me.FEED12.DropDownItems
        Me.ITEM361 = AddItem(submenu, "ITEM361")
        Me.ITEM362 = AddItem(submenu, "ITEM362")
        Me.ITEM363 = AddItem(submenu, "ITEM363")
        Me.ITEM364 = AddItem(submenu, "ITEM364")
        Me.ITEM365 = AddItem(submenu, "ITEM365")
        Me.ITEM366 = AddItem(submenu, "ITEM366")
        Me.ITEM367 = AddItem(submenu, "ITEM367")
        Me.ITEM368 = AddItem(submenu, "ITEM368")
        Me.ITEM369 = AddItem(submenu, "ITEM369")
        Me.ITEM370 = AddItem(submenu, "ITEM370")
        Me.ITEM371 = AddItem(submenu, "ITEM371")
        Me.ITEM372 = AddItem(submenu, "ITEM372")
        Me.ITEM373 = AddItem(submenu, "ITEM373")
        Me.ITEM374 = AddItem(submenu, "ITEM374")
        Me.ITEM375 = AddItem(submenu, "ITEM375")
        submenu = AddItem(menu, "SAVED", "Saved Items").DropDownItems
        Me.SAVE0 = AddItem(submenu, "SAVE0")
        Me.SAVE1 = AddItem(submenu, "SAVE1")
        Me.SAVE2 = AddItem(submenu, "SAVE2")
        Me.SAVE3 = AddItem(submenu, "SAVE3")
        Me.SAVE4 = AddItem(submenu, "SAVE4")
        Me.SAVE5 = AddItem(submenu, "SAVE5")
        Me.SAVE6 = AddItem(submenu, "SAVE6")
        Me.SAVE7 = AddItem(submenu, "SAVE7")
        Me.SAVE8 = AddItem(submenu, "SAVE8")
        Me.SAVE9 = AddItem(submenu, "SAVE9")
        Me.SAVE10 = AddItem(submenu, "SAVE10")
        Me.SAVE11 = AddItem(submenu, "SAVE11")
        Me.SAVE12 = AddItem(submenu, "SAVE12")
        Me.SAVE13 = AddItem(submenu, "SAVE13")
        Me.SAVE14 = AddItem(submenu, "SAVE14")
        Me.SAVE15 = AddItem(submenu, "SAVE15")
        Me.SAVE16 = AddItem(submenu, "SAVE16")
        Me.SAVE17 = AddItem(submenu, "SAVE17")
        Me.SAVE18 = AddItem(submenu, "SAVE18")
        Me.SAVE19 = AddItem(submenu, "SAVE19")
        Me.SUBMENU20 = AddItem(submenu, "SUBMENU20", "Clear saved items")
        Me.MENU6 = AddItem(menu, "MENU6", "Search")
        Me.ToolStripMenuItem1 = AddItem(Me.MENU6.DropDownItems, "ToolStripMenuItem1", "Search your feeds...")
        Me.ToolStripMenuItem2 = AddItem(Me.MENU6.DropDownItems, "ToolStripMenuItem2", "New search...")
        Me.SEARCH0 = AddItem(Me.MENU6.DropDownItems, "SEARCH0")
        Me.SEARCH1 = AddItem(Me.MENU6.DropDownItems, "SEARCH1")
        Me.SEARCH2 = AddItem(Me.MENU6.DropDownItems, "SEARCH2")
        Me.SEARCH3 = AddItem(Me.MENU6.DropDownItems, "SEARCH3")
        Me.SEARCH4 = AddItem(Me.MENU6.DropDownItems, "SEARCH4")
        Me.SEARCH5 = AddItem(Me.MENU6.DropDownItems, "SEARCH5")
        Me.SEARCH6 = AddItem(Me.MENU6.DropDownItems, "SEARCH6")
        Me.SEARCH7 = AddItem(Me.MENU6.DropDownItems, "SEARCH7")
        Me.SEARCH8 = AddItem(Me.MENU6.DropDownItems, "SEARCH8")
        Me.SEARCH9 = AddItem(Me.MENU6.DropDownItems, "SEARCH9")
        Me.SEARCH10 = AddItem(Me.MENU6.DropDownItems, "SEARCH10")
        Me.SEARCH11 = AddItem(Me.MENU6.DropDownItems, "SEARCH11")
        Me.SEARCH12 = AddItem(Me.MENU6.DropDownItems, "SEARCH12")
        Me.SEARCH13 = AddItem(Me.MENU6.DropDownItems, "SEARCH13")
        Me.SEARCH14 = AddItem(Me.MENU6.DropDownItems, "SEARCH14")
        Me.SEARCH15 = AddItem(Me.MENU6.DropDownItems, "SEARCH15")
        Me.SEARCH16 = AddItem(Me.MENU6.DropDownItems, "SEARCH16")
        Me.SEARCH17 = AddItem(Me.MENU6.DropDownItems, "SEARCH17")
        Me.SEARCH18 = AddItem(Me.MENU6.DropDownItems, "SEARCH18")
        Me.SEARCH19 = AddItem(Me.MENU6.DropDownItems, "SEARCH19")
        Me.SUBMENU60 = AddItem(Me.MENU6.DropDownItems, "SUBMENU60", "Clear search items")
        Me.MENU0 = AddItem(menu, "MENU0", "Alerts")
        Me.SUBMENU00 = AddItem(Me.MENU0.DropDownItems, "SUBMENU00", "Alert me to new JAMA stories")
        Me.SUBMENU00.Checked = True
        Me.MENU1 = AddItem(menu, "MENU1", "Programs")
        Me.SUBMENU10 = AddItem(Me.MENU1.DropDownItems, "SUBMENU10", "Internet Explorer")
        Me.NotepadToolStripMenuItem = AddItem(Me.MENU1.DropDownItems, "NotepadToolStripMenuItem", "Notepad")
        Me.CalculatorToolStripMenuItem = AddItem(Me.MENU1.DropDownItems, "CalculatorToolStripMenuItem", "Calculator")
        Me.ControlPanelToolStripMenuItem = AddItem(Me.MENU1.DropDownItems, "ControlPanelToolStripMenuItem", "Control Panel")
        Me.MENU7 = AddItem(menu, "MENU7", "Refresh now")
        Me.RegisterDocTrayToolStripMenuItem = AddItem(menu, "RegisterDocTrayToolStripMenuItem", "Register DocTray")
        Me.HelpOnDocTrayToolStripMenuItem = AddItem(menu, "HelpOnDocTrayToolStripMenuItem", "Help on DocTray")
        Me.AboutDocTrayToolStripMenuItem = AddItem(menu, "AboutDocTrayToolStripMenuItem", "About DocTray")
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        menu.Add(Me.ToolStripSeparator1)
        Me.ExitToolStripMenuItem = AddItem(menu, "ExitToolStripMenuItem", "Exit")
        Me.Label1 = New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(12, 12), .Text = "DocTray reads medical journal feeds into your tray."}
        Me.Label2 = New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(12, 44), .Text = "Next refresh in"}
        Me.timeleft = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(110, 41), .Size = New System.Drawing.Size(40, 20), .ReadOnly = True}
        Me.Label3 = New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(156, 44), .Text = "minutes"}
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel With {.AutoSize = True, .Location = New System.Drawing.Point(12, 80), .Text = "DocTray on the web"}
        Me.settingsCancelButton = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(232, 75), .Size = New System.Drawing.Size(75, 23), .Text = "Cancel"}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.timeleft, Me.Label3, Me.LinkLabel1, Me.settingsCancelButton})
        Me.ClientSize = New System.Drawing.Size(320, 110)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Text = "About DocTray"
        ' The window starts out of sight, as it is after Cancel: the program lives in the tray.
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
