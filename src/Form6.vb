''' <summary>
''' Acts as a console-style log window: Label1's text is first used as a format string for the
''' version, and writeline then appends each message. On load it downloads verifiy.txt into the
''' application folder, logs the outcome and opens Form1 modally. On each timer tick where Focus
''' returns True, it downloads the file again, ignores a host-resolution failure, logs other errors,
''' then closes and reopens Form1.
''' </summary>
Public Class Form6

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono maps a form only after Load unless Visible really changes, so the console is
        ' hidden first to show it before Form1 opens.
        Me.Visible = False
        Me.Visible = True
        ' Label1's designer text must hold {0} and {1}; version 2.5 fills them with 2 and 5.
        Me.Label1.Text = String.Format(Me.Label1.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        writeline("Set version. Downloading file from verify-host.example.")
        Try
            ' This passes an empty user name and password, no progress UI, a 100000 ms timeout,
            ' and overwrites any existing file.
            My.Computer.Network.DownloadFile("http://www.verify-host.example/verifiy.txt", My.Application.Info.DirectoryPath & "\verifiy.txt", "", "", False, 100000, True)
            writeline("Downloaded.")
        Catch ex As Exception
            writeline(ex.Message)
        End Try
        ' ShowDialog blocks here, so Load does not finish until Form1 is closed.
        Form1.ShowDialog()
    End Sub

    Public Function writeline(ByVal Text As String)

        ' Each message ends with a newline and ">", so the label always ends on a fresh prompt.
        Label1.Text = Label1.Text & Text & vbNewLine & ">"

    End Function

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Focus Then
            Try
                My.Computer.Network.DownloadFile("http://www.verify-host.example/verifiy.txt", My.Application.Info.DirectoryPath & "\verifiy.txt", "", "", False, 100000, True)
            Catch ex As Exception
                ' This is an exact text match, so any other wording of the message is logged
                ' instead.
                If ex.Message = "The remote name could not be resolved: 'www.verify-host.example'" Then
                    Exit Try
                Else
                    writeline(ex.Message)
                End If
            End Try
            Form1.Close()
            Form1.ShowDialog()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
