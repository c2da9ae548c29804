Imports System.IO

''' <summary>
''' The saved stories, the last search and the custom feeds are each kept in a plain text file in
''' the user's application data folder: a row a line, its fields apart by tabs.
''' </summary>
Module DataFiles

    Function DataPath(ByVal name As String) As String
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    Function ReadLines(ByVal name As String) As List(Of String)
        Dim data As String = DataPath(name)
        Return If(File.Exists(data), File.ReadAllLines(data).ToList(), New List(Of String))
    End Function

    Function ReadRows(ByVal name As String) As List(Of String())
        Return ReadLines(name).Select(Function(line) line.Split(ControlChars.Tab)).ToList()
    End Function

    ''' <summary>
    ''' Shows stories, each a link and a title, on the tray menu's items prefix0 to prefix19; the
    ''' items left over are hidden.
    ''' </summary>
    Sub ShowStories(ByVal prefix As String, ByVal stories As List(Of String()))
        For i As Integer = 0 To 19
            Dim item As ToolStripItem = DraterioSettingsForm.MenuItems(prefix & i)
            item.Text = If(i < stories.Count, stories(i)(1), "")
            item.Visible = (i < stories.Count)
        Next
    End Sub

End Module
