''' <summary>
''' Main window of a math-practice program that opens the other forms modally for presets, the test,
''' results and updates, and runs a guided tour that marks buttons in red. On load it compares a
''' version string read from a file beside the executable with the running version, logs a notice to
''' the console form Form6 and deletes the file. The shared flag tut is set by the tour and read by
''' the button handlers, so their normal clicks also move the tour's highlight along. TextBox1
''' strips unwanted trailing characters as they are typed, and TextBox3 acts as a small command line
''' accepting "files" and "Open File &lt;name&gt;". On closing, the form shows Form8 when Form4 asks
''' for a restart and otherwise closes the console.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the 36 characters that TextBox1_TextChanged rejects: 26 lowercase letters and ten
    ''' symbols. Form1_Load fills indexes 0 to 35, matching the array's upper bound of 35.
    ''' </summary>
    Dim blockedChars(35) As String
    ''' <summary>
    ''' Current tour step: Button7 adds one to it, it runs from 1 to 7, and Button8 resets it to 0.
    ''' </summary>
    Dim tutorialStep As Integer
    ''' <summary>
    ''' Shared, and true from the first Next click until Quit; while it is true, button handlers
    ''' also change highlight colours and tour text.
    ''' </summary>
    Public Shared tut As Boolean
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' During the tour, the red highlight moves from the test button to the results button
        ' before the test opens.
        If tut = True Then
            Button1.BackColor = SystemColors.Control
            Button5.BackColor = Color.Red
            Label4.Text = "Now click on results."
        End If

        Form4.ShowDialog()


    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The tour text changes only after this modal presets dialog closes.
        Form2.ShowDialog()

        If tut = True Then
            Label4.Text = "As you may have noticed, the math problems appear in the box. Click Next."
            Button3.BackColor = SystemColors.Control
        End If
    End Sub
    ''' <summary>
    ''' Appends the text, a newline and a "&gt;" prompt to Form6's label, so each message leaves a
    ''' fresh prompt after it; nothing is returned.
    ''' </summary>
    Function writeline(ByVal Text As String)
        Form6.Label1.Text += Text & vbNewLine & ">"
    End Function
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.BackColor = Color.Blue
            ' Any failure here, such as the file being absent, goes to the Catch, which rethrows
            ' only one message, so loading normally carries on to fill blockedChars.
            Dim verify As IO.StreamReader = New IO.StreamReader(My.Application.Info.DirectoryPath & "\verifiy.txt")
            Dim latestVersion As String = verify.ReadToEnd
            ' Major and Minor are joined with no separator, so version 1.0 is compared as "10";
            ' the file must hold that same form to match.
            If Not latestVersion = My.Application.Info.Version.Major & My.Application.Info.Version.Minor Then
                writeline("update found!  update from " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " to " & latestVersion)
                MsgBox("Updates Found! Go to 'check for updates' to update")
            End If


            ' Disposed first because the open reader still holds the file that is deleted next.
            verify.Dispose()
            ' Deleting the file after reading means each delivered file is checked only once.
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\verifiy.txt")
        Catch ex As Exception
            ' Only this exact message is rethrown with instructions, passing on its inner
            ' exception; every other exception is ignored.
            If ex.Message = "Cannot access a disposed object. Object name: 'SplashScreen1'." Then
                Throw New Exception("Please Copy Details and click 'continue' then 'report bug/suggestion' and email call stack", ex.InnerException)

            End If
        End Try
        ' Index 35 must be the last slot filled, because the scan in TextBox1_TextChanged stops at
        ' 35.
        blockedChars(0) = "a"
        blockedChars(1) = "b"
        blockedChars(2) = "c"
        blockedChars(3) = "d"
        blockedChars(4) = "e"
        blockedChars(5) = "f"
        blockedChars(6) = "g"
        blockedChars(7) = "h"
        blockedChars(8) = "i"
        blockedChars(9) = "j"
        blockedChars(10) = "k"
        blockedChars(11) = "l"
        blockedChars(12) = "m"
        blockedChars(13) = "n"
        blockedChars(14) = "o"
        blockedChars(15) = "p"
        blockedChars(16) = "q"
        blockedChars(17) = "r"
        blockedChars(18) = "s"
        blockedChars(19) = "t"
        blockedChars(20) = "u"
        blockedChars(21) = "v"
        blockedChars(22) = "w"
        blockedChars(23) = "x"
        blockedChars(24) = "y"
        blockedChars(25) = "z"
        blockedChars(26) = "!"
        blockedChars(27) = "@"
        blockedChars(28) = "#"
        blockedChars(29) = "$"
        blockedChars(30) = "%"
        blockedChars(31) = "^"
        blockedChars(32) = "&"
        blockedChars(33) = "*"
        blockedChars(34) = "("
        blockedChars(35) = ")"
        ' Mono raises Click on the time box's inner text box, not on the box itself.
        AddHandler Textbox2.Controls(1).Click, AddressOf Textbox2_Click
    End Sub
    Private Sub Form1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.TextChanged

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Notice: This is beta version 1.0 and might have minor bugs.")
        System.Diagnostics.Process.Start("mailto:bugreports@mail.example?subject=Report Bug/suggestion")
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form5.ShowDialog()
    End Sub
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Form4's flag decides the path: when set, Form8 opens modally; when cleared, for example
        ' by Textbox2_Click, the console closes instead.
        If Form4.restartOnClose = True Then

            Form8.ShowDialog()
        Else
            ' Mono ignores Close on a form that a modal window has disabled, as the console is
            ' while this form is open with ShowDialog.
            Form6.Enabled = True
            Form6.Close()
        End If
    End Sub
    ''' <summary>
    ''' In the tour, clicking results passes the red highlight to Button4 before the results form
    ''' opens.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If tut = True Then
            Button5.BackColor = SystemColors.Control
            Label4.Text = "This is where you get updates if it found any when it started. Click Next to continue"
            Button4.BackColor = Color.Red
        End If
        Form7.ShowDialog()
    End Sub
    Private Sub Textbox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbox2.Click
        ' Clicking the time box clears Form4's restart flag, so closing this form afterwards
        ' closes the console rather than showing Form8.
        Form4.restartOnClose = False
    End Sub

    ''' <summary>
    ''' Whenever the form is hidden it logs a message and shows itself again. Setting Visible raises
    ''' this event once more, which then takes the empty branch.
    ''' </summary>
    Private Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
        Else
            writeline("Unexpected close detected!! Restarting...")
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shows the tour's label and its Next and Quit buttons; tut itself is set only by the first
    ''' Next click.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Label4.Visible = True
        Button7.Visible = True
        Button8.Visible = True
        Label4.Text = "Welcome To the Math: Help with fast facts tutorial. Click Next to continue"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Each Next click adds one. Every step clears the previous highlight and sets the next
        ' one; step 6 clears Button4, which Button5_Click had turned red.
        tutorialStep = tutorialStep + 1

        tut = True
        If tutorialStep = 1 Then
            Label4.Text = "This is the Results Button, it shows you the results of last test. Click next to continue"
            Button5.BackColor = Color.Red
        End If
        If tutorialStep = 2 Then
            Button5.BackColor = SystemColors.Control
            Button3.BackColor = Color.Red
            Label4.Text = "This is the Presets button Click on it to continue"
        End If
        If tutorialStep = 3 Then
            TextBox1.BackColor = Color.Red
            Label4.Text = "Alternatively," & vbVerticalTab & "you can also enter them manualy. Double click on the box and enter a few different ones. Then click Next."
        End If
        If tutorialStep = 4 Then
            Textbox2.BackColor = Color.Red
            Label4.Text = "This is where you specifiy how long the test will be in minutes. Click Next to continue"
        End If
        If tutorialStep = 5 Then
            Textbox2.BackColor = Color.White
            Button1.BackColor = Color.Red
            Label4.Text = "This opens up the test form. Click on it to continue"
        End If
        If tutorialStep = 6 Then
            Button4.BackColor = SystemColors.Control
            Button2.BackColor = Color.Red
            Label4.Text = "You can click on this to report a bug or a suggestion. Click Next to continue"
        End If
        If tutorialStep = 7 Then
            ' Disabling Next stops the tour at step 7; Button8 enables it again.
            Button7.Enabled = False
            Button2.BackColor = SystemColors.Control
            Label4.Text = "This is the end of the Math help with fast facts tutorial. Click Quit."
        End If

    End Sub

    ''' <summary>
    ''' Quit resets all tour state, so the next tour starts again at step 1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        tut = False
        tutorialStep = 0
        Label4.Visible = False
        Button7.Visible = False
        Button8.Visible = False
        Button7.Enabled = True
    End Sub

    ''' <summary>
    ''' Hiding the picture uncovers the command box and moves focus into it.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        PictureBox1.Visible = False
        TextBox3.Focus()
    End Sub
    ''' <summary>
    ''' Runs the same commands as pressing Enter in TextBox3, but on the text as typed, with no
    ''' trailing newline; "files" opens the program folder in the shell.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TextBox3.Text = "" Then
        ElseIf TextBox3.Text = "files" Then
            Process.Start(My.Application.Info.DirectoryPath)
        End If
        ' The length must exceed 10 so that a name follows the 10-character prefix; "Open File
        ' a.txt" reads a.txt from the program's folder under Program Files.
        If TextBox3.Text.Length > 10 Then
            If TextBox3.Text.Substring(0, 10) = "Open File " Then
                Try
                    Dim reader As IO.StreamReader
                    reader = New IO.StreamReader(Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles & "\Math Help with fast facts\" & TextBox3.Text.Substring(10))
                    ' Form9 shows the file's contents; read errors, such as a missing file, are
                    ' shown as a message box.
                    Form9.TextBox1.Text = reader.ReadToEnd
                    reader.Dispose()
                    Form9.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
        End If

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' Pressing Enter adds one vbNewLine, which splits the text into two pieces, so this branch
        ' runs only when the text holds exactly one line break.
        Dim lines() = Split(TextBox3.Text, vbNewLine)
        If lines.Length = 2 Then


            If TextBox3.Text = "" Then
                Exit Sub
            ElseIf TextBox3.Text = "files" & vbNewLine Then
                Process.Start(My.Application.Info.DirectoryPath)
            End If
            If TextBox3.Text.Length > 10 Then
                If TextBox3.Text.Substring(0, 10) = "Open File " Then

                    ' Drops the two characters of vbNewLine before the name is taken. Setting Text
                    ' raises this event again, but the shortened text is a single line, so the
                    ' nested call does nothing.
                    TextBox3.Text = TextBox3.Text.Substring(0, TextBox3.Text.Length - 2)
                    Try
                        Dim reader As IO.StreamReader
                        reader = New IO.StreamReader(Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles & "\Math Help with fast facts\" & TextBox3.Text.Substring(10))
                        Form9.TextBox1.Text = reader.ReadToEnd
                        reader.Dispose()
                        Form9.ShowDialog()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

            End If
            ' The box is cleared after every two-line entry, matched or not; the resulting empty
            ' text splits into one piece and is ignored.
            TextBox3.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Hides the warning shown by TextChanged and, during the tour, removes this box's red
    ''' highlight.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        If tut = True Then
            TextBox1.BackColor = SystemColors.Window
        End If
        Label6.Visible = False
        OvalShape1.Visible = False

    End Sub

    Private Sub TextBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.DoubleClick
        TextBox1.Text = ""
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Only the last character is compared with each blocked entry in turn. Typing "12a"
        ' matches "a" at index 0 and leaves "12"; that change raises the event again, which checks
        ' "2" and stops. In this way a run of trailing blocked characters is removed one by one,
        ' while capitals and digits stay.
        Dim index As Integer = 0
        While True
            Try
                ' On empty text, Length - 1 is -1 and Substring throws; that exception, like any
                ' other, ends the loop.
                If TextBox1.Text.Substring(TextBox1.Text.Length - 1) = blockedChars(index) Then
                    TextBox1.Text = TextBox1.Text.Substring(0, TextBox1.Text.Length - 1)
                    Label6.Visible = True
                    OvalShape1.Visible = True
                Else
                    ' Reaching index 35 without a match ends the scan; otherwise Continue skips
                    ' the Exit While below.
                    If index = 35 Then
                        Exit While
                    Else
                        index += 1
                        Continue While
                    End If
                End If
            Catch ex As Exception
                If ex.Message = "StartIndex cannot be less than zero." & vbNewLine & "Parameter name: startIndex" Then
                    Exit While
                End If
            End Try
            ' Reached after a removal or an exception, so each call removes at most one character
            ' itself.
            Exit While
        End While

    End Sub
End Class
