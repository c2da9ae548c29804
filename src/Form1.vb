Imports System.IO

''' <summary>
''' The saved stories (SAVE0 to SAVE19) and the window that edits the twelve custom feeds.
''' </summary>
Public Class Form1

    Private Const SavedFile As String = "DocTraySaved.txt"
    Private Const CustomFile As String = "DocTrayCustom.txt"

    ''' <summary>
    ''' Addresses and titles of the custom feeds FEED1 to FEED12, as LoadCustom last read them.
    ''' </summary>
    Public Customrss(11) As String
    Public customtitle(11) As String

    ''' <summary>
    ''' Adds a story to the saved ones. There are twenty places: when they are full the oldest story
    ''' goes.
    ''' </summary>
    Public Sub SaveLocation(ByVal link As String, ByVal title As String)
        Dim lines As List(Of String) = ReadLines(SavedFile)
        lines.Add(link & ControlChars.Tab & title)
        If lines.Count > 20 Then lines.RemoveAt(0)
        File.WriteAllLines(DataPath(SavedFile), lines)
    End Sub

    Public Sub LoadLocation()
        ShowStories("SAVE", ReadRows(SavedFile))
    End Sub

    ''' <summary>
    ''' The link of saved story i, the one that SAVEi shows.
    ''' </summary>
    Public Function Loadposition(ByVal i As Integer) As String
        Return ReadRows(SavedFile)(i)(0)
    End Function

    Public Sub ClearList()
        File.Delete(DataPath(SavedFile))
    End Sub

    ''' <summary>
    ''' Reads the custom feeds into customtitle and Customrss, and into the window's rows; a feed
    ''' never saved is empty.
    ''' </summary>
    Public Sub LoadCustom()
        Dim rows As List(Of String()) = ReadRows(CustomFile)
        For i As Integer = 0 To 11
            Me.customtitle(i) = If(i < rows.Count, rows(i)(0), "")
            Me.Customrss(i) = If(i < rows.Count, rows(i)(1), "")
            Me.Titles(i).Text = Me.customtitle(i)
            Me.Addresses(i).Text = Me.Customrss(i)
        Next
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim rows(11) As String
        For i As Integer = 0 To 11
            rows(i) = Me.Titles(i).Text & ControlChars.Tab & Me.Addresses(i).Text
        Next
        File.WriteAllLines(DataPath(CustomFile), rows)
        Me.Hide()
    End Sub

End Class
