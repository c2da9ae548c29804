Partial Class DraterioSettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ITEM103 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM104 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM105 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM106 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM108 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM109 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM110 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM111 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM112 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM113 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM114 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM115 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM107 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM121 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM122 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM123 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM124 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM125 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM126 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM127 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM128 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM129 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM130 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM131 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM132 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM133 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM135 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM134 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FEED3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM141 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM142 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM143 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM144 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM145 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM146 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM147 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM148 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM149 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM151 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM152 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM153 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITEM154 As System.Windows.Forms.ToolStripMenuItem
End Class
