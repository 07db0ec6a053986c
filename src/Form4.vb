Public Class Form4
    ''' <summary>
    ''' Set when a test starts. Form1 reads it when it closes, to restart instead of ending, and
    ''' clears it when the time box is clicked.
    ''' </summary>
    Public Shared restartOnClose As Boolean
    Dim facts As New List(Of String)
    Dim factIndex As Integer
    Dim correct As Integer
    Dim incorrect As Integer
    Dim secondsLeft As Integer
    Dim secondsTaken As Integer

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        restartOnClose = True
        For Each fact As String In Form1.TextBox1.Lines
            If fact.Trim <> "" Then facts.Add(fact.Trim)
        Next
        secondsLeft = Form1.Textbox2.Value * 60
        If facts.Count = 0 Then
            ' Ended once the dialog runs, since this form is disposed when it closes.
            BeginInvoke(New MethodInvoker(AddressOf EndTest))
            Exit Sub
        End If
        Label1.Text = facts(0) & " ="
        ShowTime()
        Timer1.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then Exit Sub
        ' The fact is computed as written, such as "4 * 3", and compared with the number typed.
        If Val(TextBox1.Text) = CDbl(New DataTable().Compute(facts(factIndex), "")) Then
            correct += 1
        Else
            incorrect += 1
        End If
        TextBox1.Text = ""
        factIndex += 1
        If factIndex = facts.Count Then
            EndTest()
        Else
            Label1.Text = facts(factIndex) & " ="
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        secondsLeft -= 1
        secondsTaken += 1
        ShowTime()
        If secondsLeft <= 0 Then EndTest()
    End Sub

    Sub ShowTime()
        Label2.Text = "Time left: " & secondsLeft \ 60 & ":" & Format(secondsLeft Mod 60, "00")
    End Sub

    ''' <summary>
    ''' Writes the counts and the time taken into Form7, where Form1's "Results" shows them.
    ''' </summary>
    Sub EndTest()
        Timer1.Stop()
        Form7.TextBox1.Text = correct
        Form7.TextBox2.Text = incorrect
        Form7.TextBox3.Text = correct + incorrect
        Form7.TextBox4.Text = secondsTaken \ 60 & " min " & secondsTaken Mod 60 & " sec"
        Me.Close()
    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
