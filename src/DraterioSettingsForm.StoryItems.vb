Partial Public Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Checked state is the notifications switch; when unchecked, stories are still tracked but
    ''' no balloon is shown.
    ''' </summary>
    Friend WithEvents SUBMENU00 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Number of the last menu entry pressed. Every handler below writes it just before calling
    ''' Loadthebutton, so the last press wins and the value must be set before that call, never
    ''' after.
    ''' </summary>
    Public Buttonval As Integer
    ''' <summary>
    ''' Set to 1 only while the timer's refresh and new-story check run, and back to 0 at the end;
    ''' it is 0 at all other times.
    ''' </summary>
    Public timerrefresh As Integer
    ''' <summary>
    ''' Text of the story last treated as seen. It starts unset, so the first tick that finds text
    ''' in ITEM2 counts that text as new.
    ''' </summary>
    Public diggstory As String
    ''' <summary>
    ''' Time at which the most recent timer tick started, set before the refresh is called.
    ''' </summary>
    Public start As Date
    ''' <summary>
    ''' These handlers run on MouseDown, so they fire for any mouse button and before the click
    ''' completes. Each passes its own number through Buttonval and hands the event args on
    ''' unchanged.
    ''' </summary>
    Private Sub ITEM172_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM172.MouseDown
        ' ITEM172 is slot 11 of feed 8's block, ITEM161 to ITEM175, because first = 100 + 60 + 1 =
        ' 161. So storylink(172) holds story 11 of Customrss(3), the feed listed under FEED4.
        Buttonval = 172
        ' Buttonval is a field rather than an argument. The value set above stays in place after
        ' this call until another press, or the balloon handler, overwrites it.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM173_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM173.MouseDown
        ' Slot 12 of feed 8, so storylink(173) holds its story 12.
        Buttonval = 173
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM174_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM174.MouseDown
        ' Slot 13 of feed 8, holding story 13 of Customrss(3).
        Buttonval = 174
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM175_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM175.MouseDown
        ' Slot 14, the last slot in feed 8's block and the last of the fourteen stories
        ' Loadthefeed keeps.
        Buttonval = 175
        Call Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The 200 range is in four blocks of fifteen: 201–215, 221–235, 241–255 and 261–275. No entry
    ''' uses 216–220, 236–240 or 256–260. For example, ITEM243 passes 243, the third entry of the
    ''' third block.
    ''' </summary>
    Private Sub ITEM201_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM201.MouseDown
        ' ITEM201 is slot 0 of feed 9, because (8 \ 4) * 100 + 0 + 1 = 201. Slot 0 holds the
        ' channel's own title and link, not a story. Feed 9 is Customrss(4), listed under FEED5.
        Buttonval = 201
        ' When feed 9 has no address or failed to load, Loadthefeed has hidden this entry and left
        ' storylink(201) empty.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM202_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM202.MouseDown
        ' Slot 1 of feed 9, the first story of Customrss(4).
        Buttonval = 202
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM203_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM203.MouseDown
        ' Slot 2 of feed 9, its story 2.
        Buttonval = 203
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM204_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM204.MouseDown
        ' Slot 3 of feed 9, its story 3.
        Buttonval = 204
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM205_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM205.MouseDown
        ' Slot 4 of feed 9, its story 4.
        Buttonval = 205
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM206_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM206.MouseDown
        ' Slot 5 of feed 9, its story 5.
        Buttonval = 206
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM207_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM207.MouseDown
        ' Slot 6 of feed 9, its story 6.
        Buttonval = 207
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM208_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM208.MouseDown
        ' Slot 7 of feed 9, its story 7.
        Buttonval = 208
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM209_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM209.MouseDown
        ' Slot 8 of feed 9, its story 8.
        Buttonval = 209
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM210_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM210.MouseDown
        ' Slot 9 of feed 9, its story 9.
        Buttonval = 210
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM211_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM211.MouseDown
        ' Slot 10 of feed 9, its story 10.
        Buttonval = 211
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM212_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM212.MouseDown
        ' Slot 11 of feed 9, its story 11.
        Buttonval = 212
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM213_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM213.MouseDown
        ' Slot 12 of feed 9, its story 12.
        Buttonval = 213
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM214_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM214.MouseDown
        ' Slot 13 of feed 9, its story 13.
        Buttonval = 214
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM215_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM215.MouseDown
        ' Slot 14, the last slot of feed 9. Numbers 216 to 220 follow with no entry, because the
        ' next feed starts 20 numbers after this block's start.
        Buttonval = 215
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM221_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM221.MouseDown
        ' Start of feed 10's block: (9 \ 4) * 100 + (9 Mod 4) * 20 + 1 = 221. Slot 0 again holds
        ' the channel entry, this time of Customrss(5), listed under FEED6.
        Buttonval = 221
        ' This entry is visible only if feed 10 loaded, so a press here means at least slot 0 was
        ' filled.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM222_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM222.MouseDown
        ' Slot 1 of feed 10, the first story of Customrss(5).
        Buttonval = 222
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM223_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM223.MouseDown
        ' Slot 2 of feed 10, its story 2.
        Buttonval = 223
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM224_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM224.MouseDown
        ' Slot 3 of feed 10, its story 3.
        Buttonval = 224
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM225_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM225.MouseDown
        ' Slot 4 of feed 10, its story 4.
        Buttonval = 225
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM226_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM226.MouseDown
        ' Slot 5 of feed 10, its story 5.
        Buttonval = 226
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM227_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM227.MouseDown
        ' Slot 6 of feed 10, its story 6.
        Buttonval = 227
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM228_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM228.MouseDown
        ' Slot 7 of feed 10, its story 7.
        Buttonval = 228
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM229_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM229.MouseDown
        ' Slot 8 of feed 10, its story 8.
        Buttonval = 229
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM230_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM230.MouseDown
        ' Slot 9 of feed 10, its story 9.
        Buttonval = 230
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM231_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM231.MouseDown
        ' Slot 10 of feed 10, its story 10.
        Buttonval = 231
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM232_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM232.MouseDown
        ' Slot 11 of feed 10, its story 11.
        Buttonval = 232
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM233_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM233.MouseDown
        ' Slot 12 of feed 10, its story 12.
        Buttonval = 233
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM234_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM234.MouseDown
        ' Slot 13 of feed 10, its story 13.
        Buttonval = 234
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM235_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM235.MouseDown
        ' Slot 14, which closes feed 10's block at 221 + 14.
        Buttonval = 235
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM241_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM241.MouseDown
        ' Feed 11 starts at 200 + 40 + 1 = 241. Slot 0 is the channel entry of Customrss(6),
        ' listed under FEED7.
        Buttonval = 241
        ' storylink(241) is the channel's link. It is empty when feed 11 has no address or failed
        ' to load.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM242_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM242.MouseDown
        ' Slot 1 of feed 11, the first story of Customrss(6).
        Buttonval = 242
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM243_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM243.MouseDown
        ' Slot 2 of feed 11, its story 2.
        Buttonval = 243
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM244_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM244.MouseDown
        ' Slot 3 of feed 11, its story 3.
        Buttonval = 244
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM245_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM245.MouseDown
        ' Slot 4 of feed 11, its story 4.
        Buttonval = 245
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM246_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM246.MouseDown
        ' Slot 5 of feed 11, its story 5.
        Buttonval = 246
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM247_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM247.MouseDown
        ' Slot 6 of feed 11, its story 6.
        Buttonval = 247
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM248_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM248.MouseDown
        ' Slot 7 of feed 11, its story 7.
        Buttonval = 248
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM249_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM249.MouseDown
        ' Slot 8 of feed 11, its story 8.
        Buttonval = 249
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM250_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM250.MouseDown
        ' Slot 9 of feed 11, its story 9.
        Buttonval = 250
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM251_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM251.MouseDown
        ' Slot 10 of feed 11, its story 10.
        Buttonval = 251
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM252_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM252.MouseDown
        ' Slot 11 of feed 11, its story 11.
        Buttonval = 252
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM253_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM253.MouseDown
        ' Slot 12 of feed 11, its story 12.
        Buttonval = 253
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM254_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM254.MouseDown
        ' Slot 13 of feed 11, its story 13.
        Buttonval = 254
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM255_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM255.MouseDown
        ' Slot 14, which closes feed 11's block at 241 + 14.
        Buttonval = 255
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM261_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM261.MouseDown
        ' Feed 12 starts at 200 + 60 + 1 = 261. Slot 0 is the channel entry of Customrss(7),
        ' listed under FEED8, and this block ends at 275, the last number in the 200 range.
        Buttonval = 261
        ' Feed 12 is the last of the four feeds whose blocks fall in the 200 range, which holds
        ' feeds 9 to 12.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM262_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM262.MouseDown
        ' Slot 1 of feed 12, the first story of Customrss(7).
        Buttonval = 262
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM263_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM263.MouseDown
        ' Slot 2 of feed 12, its story 2.
        Buttonval = 263
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM264_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM264.MouseDown
        ' Slot 3 of feed 12, its story 3.
        Buttonval = 264
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM265_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM265.MouseDown
        ' Slot 4 of feed 12, its story 4.
        Buttonval = 265
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM266_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM266.MouseDown
        ' Slot 5 of feed 12, its story 5.
        Buttonval = 266
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM267_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM267.MouseDown
        ' Slot 6 of feed 12, its story 6.
        Buttonval = 267
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM268_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM268.MouseDown
        ' Slot 7 of feed 12, its story 7.
        Buttonval = 268
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM269_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM269.MouseDown
        ' Slot 8 of feed 12, its story 8.
        Buttonval = 269
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM270_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM270.MouseDown
        ' Slot 9 of feed 12, its story 9.
        Buttonval = 270
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM271_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM271.MouseDown
        ' Slot 10 of feed 12, its story 10.
        Buttonval = 271
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM272_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM272.MouseDown
        ' Slot 11 of feed 12, its story 11.
        Buttonval = 272
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM273_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM273.MouseDown
        ' Slot 12 of feed 12, its story 12.
        Buttonval = 273
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM274_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM274.MouseDown
        ' Slot 13 of feed 12, its story 13.
        Buttonval = 274
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM275_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM275.MouseDown
        ' Slot 14 of feed 12, at 261 + 14 = 275.
        Buttonval = 275
        Call Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' The 300 range follows the same pattern as the 200 range: 301–315, 321–335, 341–355 and
    ''' 361–375, each equal to the number in the entry's name.
    ''' </summary>
    Private Sub ITEM301_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM301.MouseDown
        ' Feed 13 starts at (12 \ 4) * 100 + 0 + 1 = 301. Slot 0 is the channel entry of
        ' Customrss(8), listed under FEED9.
        Buttonval = 301
        ' Feeds 13 to 16 fill the 300 range. Each feed's block begins 20 numbers after the
        ' previous one, at 301, 321, 341 and 361.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM302_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM302.MouseDown
        ' Slot 1 of feed 13, the first story of Customrss(8).
        Buttonval = 302
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM303_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM303.MouseDown
        ' Slot 2 of feed 13, its story 2.
        Buttonval = 303
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM304_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM304.MouseDown
        ' Slot 3 of feed 13, its story 3.
        Buttonval = 304
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM305_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM305.MouseDown
        ' Slot 4 of feed 13, its story 4.
        Buttonval = 305
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM306_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM306.MouseDown
        ' Slot 5 of feed 13, its story 5.
        Buttonval = 306
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM307_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM307.MouseDown
        ' Slot 6 of feed 13, its story 6.
        Buttonval = 307
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM308_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM308.MouseDown
        ' Slot 7 of feed 13, its story 7.
        Buttonval = 308
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM309_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM309.MouseDown
        ' Slot 8 of feed 13, its story 8.
        Buttonval = 309
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM310_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM310.MouseDown
        ' Slot 9 of feed 13, its story 9.
        Buttonval = 310
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM311_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM311.MouseDown
        ' Slot 10 of feed 13, its story 10.
        Buttonval = 311
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM312_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM312.MouseDown
        ' Slot 11 of feed 13, its story 11.
        Buttonval = 312
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM313_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM313.MouseDown
        ' Slot 12 of feed 13, its story 12.
        Buttonval = 313
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM314_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM314.MouseDown
        ' Slot 13 of feed 13, its story 13.
        Buttonval = 314
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM315_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM315.MouseDown
        ' Slot 14, which closes feed 13's block at 301 + 14.
        Buttonval = 315
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM321_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM321.MouseDown
        ' Feed 14 starts at 300 + 20 + 1 = 321. Slot 0 is the channel entry of Customrss(9),
        ' listed under FEED10.
        Buttonval = 321
        ' storylink(321) is the channel's link. It is empty when feed 14 has no address or failed
        ' to load.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM322_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM322.MouseDown
        ' Slot 1 of feed 14, the first story of Customrss(9).
        Buttonval = 322
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM323_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM323.MouseDown
        ' Slot 2 of feed 14, its story 2.
        Buttonval = 323
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM324_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM324.MouseDown
        ' Slot 3 of feed 14, its story 3.
        Buttonval = 324
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM325_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM325.MouseDown
        ' Slot 4 of feed 14, its story 4.
        Buttonval = 325
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM326_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM326.MouseDown
        ' Slot 5 of feed 14, its story 5.
        Buttonval = 326
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM327_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM327.MouseDown
        ' Slot 6 of feed 14, its story 6.
        Buttonval = 327
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM328_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM328.MouseDown
        ' Slot 7 of feed 14, its story 7.
        Buttonval = 328
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM329_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM329.MouseDown
        ' Slot 8 of feed 14, its story 8.
        Buttonval = 329
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM330_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM330.MouseDown
        ' Slot 9 of feed 14, its story 9.
        Buttonval = 330
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM331_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM331.MouseDown
        ' Slot 10 of feed 14, its story 10.
        Buttonval = 331
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM332_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM332.MouseDown
        ' Slot 11 of feed 14, its story 11.
        Buttonval = 332
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM333_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM333.MouseDown
        ' Slot 12 of feed 14, its story 12.
        Buttonval = 333
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM334_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM334.MouseDown
        ' Slot 13 of feed 14, its story 13.
        Buttonval = 334
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM335_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM335.MouseDown
        ' Slot 14, which closes feed 14's block at 321 + 14.
        Buttonval = 335
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM341_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM341.MouseDown
        ' Feed 15 starts at 300 + 40 + 1 = 341. Slot 0 is the channel entry of Customrss(10),
        ' listed under FEED11.
        Buttonval = 341
        ' This entry is visible only if feed 15 loaded, so a press here means at least its slot 0
        ' was filled.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM342_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM342.MouseDown
        ' Slot 1 of feed 15, the first story of Customrss(10).
        Buttonval = 342
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM343_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM343.MouseDown
        ' Slot 2 of feed 15, its story 2.
        Buttonval = 343
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM344_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM344.MouseDown
        ' Slot 3 of feed 15, its story 3.
        Buttonval = 344
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM345_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM345.MouseDown
        ' Slot 4 of feed 15, its story 4.
        Buttonval = 345
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM346_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM346.MouseDown
        ' Slot 5 of feed 15, its story 5.
        Buttonval = 346
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM347_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM347.MouseDown
        ' Slot 6 of feed 15, its story 6.
        Buttonval = 347
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM348_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM348.MouseDown
        ' Slot 7 of feed 15, its story 7.
        Buttonval = 348
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM349_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM349.MouseDown
        ' Slot 8 of feed 15, its story 8.
        Buttonval = 349
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM350_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM350.MouseDown
        ' Slot 9 of feed 15, its story 9.
        Buttonval = 350
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM351_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM351.MouseDown
        ' Slot 10 of feed 15, its story 10.
        Buttonval = 351
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM352_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM352.MouseDown
        ' Slot 11 of feed 15, its story 11.
        Buttonval = 352
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM353_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM353.MouseDown
        ' Slot 12 of feed 15, its story 12.
        Buttonval = 353
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM354_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM354.MouseDown
        ' Slot 13 of feed 15, its story 13.
        Buttonval = 354
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM355_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM355.MouseDown
        ' Slot 14, which closes feed 15's block at 341 + 14.
        Buttonval = 355
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM361_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM361.MouseDown
        ' Feed 16, the last feed, starts at 300 + 60 + 1 = 361. Slot 0 is the channel entry of
        ' Customrss(11), listed under FEED12.
        Buttonval = 361
        ' refreshme loads feed 16 last, so this block is the final one rewritten in each pass.
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM362_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM362.MouseDown
        ' Slot 1 of feed 16, the first story of Customrss(11).
        Buttonval = 362
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM363_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM363.MouseDown
        ' Slot 2 of feed 16, its story 2.
        Buttonval = 363
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM364_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM364.MouseDown
        ' Slot 3 of feed 16, its story 3.
        Buttonval = 364
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM365_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM365.MouseDown
        ' Slot 4 of feed 16, its story 4.
        Buttonval = 365
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM366_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM366.MouseDown
        ' Slot 5 of feed 16, its story 5.
        Buttonval = 366
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM367_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM367.MouseDown
        ' Slot 6 of feed 16, its story 6.
        Buttonval = 367
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM368_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM368.MouseDown
        ' Slot 7 of feed 16, its story 7.
        Buttonval = 368
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM369_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM369.MouseDown
        ' Slot 8 of feed 16, its story 8.
        Buttonval = 369
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM370_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM370.MouseDown
        ' Slot 9 of feed 16, its story 9.
        Buttonval = 370
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM371_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM371.MouseDown
        ' Slot 10 of feed 16, its story 10.
        Buttonval = 371
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM372_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM372.MouseDown
        ' Slot 11 of feed 16, its story 11.
        Buttonval = 372
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM373_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM373.MouseDown
        ' Slot 12 of feed 16, its story 12.
        Buttonval = 373
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM374_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM374.MouseDown
        ' Slot 13 of feed 16, its story 13.
        Buttonval = 374
        Call Loadthebutton(e)
    End Sub
    Private Sub ITEM375_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITEM375.MouseDown
        ' 375 = 361 + 14: story 14 of feed 16, and the top index that storylink and storytitle
        ' allow.
        Buttonval = 375
        ' No ITEM number is higher than this one, which keeps every story value clear of the 500
        ' band that starts with SAVE0.
        Call Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' SAVE entries pass 500 plus their index, so SAVE0 gives 500 and SAVE7 gives 507, up to SAVE19
    ''' giving 519. This keeps them apart from the ITEM numbers, which all stay below 400.
    ''' </summary>
    Private Sub SAVE0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE0.MouseDown
        ' Under the rule in Doctrayicon_BalloonTipClicked, values of 500 and up go to
        ' Form1.Loadposition(Buttonval - 500), which here is position 0.
        Buttonval = 500
        ' The twenty SAVE entries match the twenty entries, prefix0 to prefix19, that
        ' DataFiles.ShowStories fills for one prefix.
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE1.MouseDown
        ' 501 - 500 = 1, so this is saved position 1.
        Buttonval = 501
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE2.MouseDown
        ' 502 gives saved position 2.
        Buttonval = 502
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE3.MouseDown
        ' 503 gives saved position 3.
        Buttonval = 503
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE4.MouseDown
        ' 504 gives saved position 4.
        Buttonval = 504
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE5.MouseDown
        ' 505 gives saved position 5.
        Buttonval = 505
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE6.MouseDown
        ' 506 gives saved position 6.
        Buttonval = 506
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE7.MouseDown
        ' 507 gives saved position 7.
        Buttonval = 507
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE8.MouseDown
        ' 508 gives saved position 8.
        Buttonval = 508
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE9.MouseDown
        ' 509 gives saved position 9.
        Buttonval = 509
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE10.MouseDown
        ' 510 gives saved position 10.
        Buttonval = 510
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE11.MouseDown
        ' 511 gives saved position 11.
        Buttonval = 511
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE12.MouseDown
        ' 512 gives saved position 12.
        Buttonval = 512
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE13.MouseDown
        ' 513 gives saved position 13.
        Buttonval = 513
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE14.MouseDown
        ' 514 gives saved position 14.
        Buttonval = 514
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE15.MouseDown
        ' 515 gives saved position 15.
        Buttonval = 515
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE16.MouseDown
        ' 516 gives saved position 16.
        Buttonval = 516
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE17.MouseDown
        ' 517 gives saved position 17.
        Buttonval = 517
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE18.MouseDown
        ' 518 gives saved position 18.
        Buttonval = 518
        Call Loadthebutton(e)
    End Sub
    Private Sub SAVE19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SAVE19.MouseDown
        ' 519, the last SAVE value, gives saved position 19, matching prefix19 in ShowStories.
        Buttonval = 519
        Call Loadthebutton(e)
    End Sub
    ''' <summary>
    ''' SEARCH entries pass 600 plus their index, so SEARCH0 gives 600 and SEARCH12 gives 612, up to
    ''' SEARCH19 giving 619. This keeps them apart from the SAVE range.
    ''' </summary>
    Private Sub SEARCH0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH0.MouseDown
        ' 600 lies outside both the storylink range, 0 to 375, and the SAVE band, 500 to 519, so
        ' no SEARCH value can be taken for a story or a saved entry.
        Buttonval = 600
        ' If ShowStories filled these entries with the prefix SEARCH, this entry shows row 0 of
        ' that list, and 600 - 600 recovers the 0.
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH1.MouseDown
        ' 601 stands for search row 1.
        Buttonval = 601
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH2.MouseDown
        ' 602 stands for search row 2.
        Buttonval = 602
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH3.MouseDown
        ' 603 stands for search row 3.
        Buttonval = 603
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH4.MouseDown
        ' 604 stands for search row 4.
        Buttonval = 604
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH5.MouseDown
        ' 605 stands for search row 5.
        Buttonval = 605
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH6.MouseDown
        ' 606 stands for search row 6.
        Buttonval = 606
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH7.MouseDown
        ' 607 stands for search row 7.
        Buttonval = 607
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH8.MouseDown
        ' 608 stands for search row 8.
        Buttonval = 608
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH9.MouseDown
        ' 609 stands for search row 9.
        Buttonval = 609
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH10.MouseDown
        ' 610 stands for search row 10.
        Buttonval = 610
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH11.MouseDown
        ' 611 stands for search row 11.
        Buttonval = 611
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH12.MouseDown
        ' 612 stands for search row 12.
        Buttonval = 612
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH13.MouseDown
        ' 613 stands for search row 13.
        Buttonval = 613
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH14.MouseDown
        ' 614 stands for search row 14.
        Buttonval = 614
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH15.MouseDown
        ' 615 stands for search row 15.
        Buttonval = 615
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH16.MouseDown
        ' 616 stands for search row 16.
        Buttonval = 616
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH17.MouseDown
        ' 617 stands for search row 17.
        Buttonval = 617
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH18.MouseDown
        ' 618 stands for search row 18.
        Buttonval = 618
        Call Loadthebutton(e)
    End Sub
    Private Sub SEARCH19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SEARCH19.MouseDown
        ' 619, the last SEARCH value, stands for search row 19, the last of the twenty rows
        ' ShowStories can place.
        Buttonval = 619
        Call Loadthebutton(e)
    End Sub

    Private Sub ToolStripMenuItem3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Button1_MouseDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Uses the Form5 default instance, so repeated presses show the same form rather than
        ' opening new ones.
        Form5.Show()
        ' Show alone does not restore a minimized window, so the state is set to Normal
        ' explicitly.
        Form5.WindowState = FormWindowState.Normal
        ' Hide keeps this form, its tray icon and its timer alive, which Close would not
        ' guarantee.
        Me.Hide()
    End Sub

    Private Sub DocTrayIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DocTrayIcon.MouseDoubleClick
        ' Closes the tray menu first, in case it is still open when the window comes back.
        TrayContextMenuStrip.Hide()
        ' Show, then set the state to Normal: Show on its own leaves a minimized window minimized.
        Me.Show()
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub ITEM40_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Names the browser executable instead of opening the address through the default handler.
        ' If that executable cannot be found, Process.Start throws.
        System.Diagnostics.Process.Start("IExplore.exe", "http://archinte.ama-assn.org")
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, like all Windows Forms timer ticks, so the menu text it reads cannot
    ''' change partway through this handler.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The flag is raised before the refresh so that anything running during refreshme can see
        ' this pass was started by the timer.
        timerrefresh = 1
        ' Stamps the tick time before the refresh, so it records when this pass began, not when it
        ' ended.
        start = Now
        ' Must run before the comparison below, because that comparison reads the ITEM2 text this
        ' call may update.
        Call refreshme()
        ' An unchanged ITEM2 text means no new story, so no balloon is shown and diggstory stays
        ' the same.
        If diggstory = ITEM2.Text Then
            If SUBMENU00.Checked Then
            End If
        Else
            ' The seen story is updated even when notifications are off. Otherwise, turning them
            ' on later would raise a balloon for a story that was already current.
            diggstory = ITEM2.Text
            If SUBMENU00.Checked Then
                ' Title and text must both be set before ShowBalloonTip, because the tip uses
                ' whatever values the icon holds at that moment.
                DocTrayIcon.BalloonTipTitle = "New Story on JAMA"
                ' ITEM2's text is storytitle(2), so the balloon carries the title of feed 1's
                ' first story, the same story that a click on this balloon opens through
                ' storylink(2).
                DocTrayIcon.BalloonTipText = diggstory
                ' The timeout is in milliseconds, so 45000 asks for 45 seconds; the system may
                ' apply its own limits to how long the tip stays up.
                DocTrayIcon.ShowBalloonTip(45000)
            End If
        End If
        ' Lowered on every path through the handler, so the flag is 0 between ticks. An exception
        ' from refreshme would skip this line and leave it at 1.
        timerrefresh = 0
    End Sub
End Class
