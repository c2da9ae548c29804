''' <summary>
''' A plain window: only Button1_MouseDown_1, which nothing attaches, shows it.
''' </summary>
Public Class Form5
    Inherits System.Windows.Forms.Form
End Class
