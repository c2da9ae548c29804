<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend Titles(11) As System.Windows.Forms.TextBox
    Friend Addresses(11) As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Controls.Add(New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(12, 9), .Text = "Feed title"})
        Me.Controls.Add(New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(170, 9), .Text = "Feed address (RSS)"})
        For i As Integer = 0 To 11
            Me.Titles(i) = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(12, 28 + 26 * i), .Size = New System.Drawing.Size(150, 20)}
            Me.Addresses(i) = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(170, 28 + 26 * i), .Size = New System.Drawing.Size(300, 20)}
            Me.Controls.Add(Me.Titles(i))
            Me.Controls.Add(Me.Addresses(i))
        Next
        Me.SaveButton = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(395, 342), .Size = New System.Drawing.Size(75, 23), .Text = "Save"}
        Me.Controls.Add(Me.SaveButton)
        Me.ClientSize = New System.Drawing.Size(482, 377)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Text = "DocTray custom feeds"
    End Sub

End Class
