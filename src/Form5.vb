''' <summary>
''' Checks for updates each time it loads: it downloads a version file, reads it, deletes it and
''' compares it with Major and Minor joined, so running 1.0 matches "10", while any other text, such
''' as "11", is reported as an update.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim current As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        My.Computer.Network.DownloadFile("http://www.verify-host.example/verifiy.txt", My.Application.Info.DirectoryPath & "\verifiy.txt", "", "", False, 100000, True)
        Dim latestVersion As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\verifiy.txt")
        My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\verifiy.txt")
        ' Compared as Form1_Load does: Major and Minor joined with no dot.
        If Not latestVersion = My.Application.Info.Version.Major & My.Application.Info.Version.Minor Then
            Label1.Text = "Update found! Update from " & current & " to " & latestVersion
        Else
            Label1.Text = "No updates found. You have the latest version, " & current & "."
        End If
    End Sub

    Private Sub Form5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A disposed default instance is created anew on its next use, so each opening runs the
        ' check again.
        Me.Dispose()
    End Sub
End Class
