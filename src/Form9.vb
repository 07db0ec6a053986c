''' <summary>
''' Saves TextBox1's text to a file in Program Files, overwriting any existing file, and shows any
''' error in a message box.
''' </summary>
Public Class Form9

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The file name is TextBox3's text after its first ten characters, for example
            ' "abcdefghijnotes.txt" gives "notes.txt"; shorter text throws.
            My.Computer.FileSystem.WriteAllText(FileIO.SpecialDirectories.ProgramFiles & "\Math Help with fast facts\" & Form1.TextBox3.Text.Substring(10), TextBox1.Text, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
