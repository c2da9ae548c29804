Imports System.IO

''' <summary>
''' The search window, and the search results SEARCH0 to SEARCH19. The results file holds the
''' search text on its first line, then the stories found.
''' </summary>
Public Class Form2

    Private Const SearchFile As String = "DocTraySearch.txt"

    ''' <summary>
    ''' Puts the last search text back into the box.
    ''' </summary>
    Public Sub Form2_Load() Handles MyBase.Load
        Dim rows As List(Of String()) = ReadRows(SearchFile)
        Me.SearchText.Text = If(rows.Count > 0, rows(0)(0), "")
    End Sub

    ''' <summary>
    ''' Keeps the first twenty loaded stories whose title holds the text, in any case.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        Dim lines As New List(Of String) From {Me.SearchText.Text}
        For slot As Integer = 0 To 375
            Dim title As String = DraterioSettingsForm.storytitle(slot)
            If lines.Count <= 20 AndAlso title <> "" AndAlso title.IndexOf(Me.SearchText.Text, StringComparison.OrdinalIgnoreCase) >= 0 Then
                lines.Add(DraterioSettingsForm.storylink(slot) & ControlChars.Tab & title)
            End If
        Next
        File.WriteAllLines(DataPath(SearchFile), lines)
        LoadLocation()
        Me.Hide()
    End Sub

    Public Sub LoadLocation()
        ShowStories("SEARCH", ReadRows(SearchFile).Skip(1).ToList())
    End Sub

    ''' <summary>
    ''' The link of result i, the one that SEARCHi shows.
    ''' </summary>
    Public Function Loadsposition(ByVal i As Integer) As String
        Return ReadRows(SearchFile)(i + 1)(0)
    End Function

    Public Sub ClearList()
        File.Delete(DataPath(SearchFile))
    End Sub

End Class
