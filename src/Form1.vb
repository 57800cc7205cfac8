Imports System.DirectoryServices.ActiveDirectory

Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The relative path resolves against the current directory; the returned process ID is
        ' ignored.
        Shell("SetupDating.exe")
    End Sub

End Class
