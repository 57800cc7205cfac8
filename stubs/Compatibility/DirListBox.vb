' Stand-in for the DirListBox of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be had here.
' It lists the current directory's path from the root down, then its subdirectories; a double-click opens the selected directory.
Public Class DirListBox
    Inherits System.Windows.Forms.ListBox

    Private Paths As New System.Collections.Generic.List(Of String)

    Public Sub New()
        Fill(System.IO.Directory.GetCurrentDirectory())
    End Sub

    Private Sub Fill(ByVal path As String)
        Dim chain As New System.Collections.Generic.List(Of System.IO.DirectoryInfo)
        Dim dir As New System.IO.DirectoryInfo(path)
        Do While dir IsNot Nothing
            chain.Insert(0, dir)
            dir = dir.Parent
        Loop
        Dim subdirs As System.IO.DirectoryInfo() = chain(chain.Count - 1).GetDirectories()
        System.Array.Sort(subdirs, Function(a, b) String.CompareOrdinal(a.Name, b.Name))
        Items.Clear()
        Paths.Clear()
        For i As Integer = 0 To chain.Count - 1
            Add(chain(i), i)
        Next
        For Each subdir As System.IO.DirectoryInfo In subdirs
            Add(subdir, chain.Count)
        Next
    End Sub

    Private Sub Add(ByVal dir As System.IO.DirectoryInfo, ByVal depth As Integer)
        Paths.Add(dir.FullName)
        Items.Add(New String(" "c, 2 * depth) & dir.Name)
    End Sub

    Protected Overrides Sub OnDoubleClick(ByVal e As System.EventArgs)
        If SelectedIndex >= 0 Then Fill(Paths(SelectedIndex))
        MyBase.OnDoubleClick(e)
    End Sub
End Class
