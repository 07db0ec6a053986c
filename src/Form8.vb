''' <summary>
''' Restores a hidden Form1 and logs a restart message to Form6, closing itself either way.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.Visible Then
            Me.Close()
            Exit Sub
        End If
        Form6.writeline("Unexpected close detected!! Restarting Main....")
        Form1.Visible = True
        Me.Close()
    End Sub
End Class
