''' <summary>
''' The registration window: it says where to register. It takes no key, and registers nothing.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Form3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Controls.Add(New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(12, 12), .Text = "To register DocTray, visit http://www.softwarevendor.example/register"})
        Me.ClientSize = New System.Drawing.Size(440, 40)
        Me.Text = "Register DocTray"
    End Sub

End Class
