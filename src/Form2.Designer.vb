<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents SearchText As System.Windows.Forms.TextBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SearchText = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(12, 32), .Size = New System.Drawing.Size(220, 20)}
        Me.SearchButton = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(240, 30), .Size = New System.Drawing.Size(75, 23), .Text = "Search"}
        Me.Controls.Add(New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(12, 9), .Text = "Find the loaded stories whose title holds:"})
        Me.Controls.Add(Me.SearchText)
        Me.Controls.Add(Me.SearchButton)
        Me.AcceptButton = Me.SearchButton
        Me.ClientSize = New System.Drawing.Size(327, 66)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Text = "Search DocTray feeds"
    End Sub

End Class
