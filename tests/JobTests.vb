Imports Math_Help_with_fast_facts
Imports Math_Help_with_fast_facts.My

Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test, and inside tests between rounds: it disposes the forms and clears the
    ''' shared flags, so the next use gets fresh default instances and cleared flags.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The loop runs over a copy, since disposing a form removes it from OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' The console is disposed apart from the open forms, so the next use of its default
        ' instance builds a new one.
        MyProject.Forms.Form6.Dispose()
        Form4.restartOnClose = False
        Form1.tut = False
    End Sub

    <Fact>
    Public Sub StartShowsUpdateFoundOnlyForAnotherVersion()
        ' Version 1.0 joins to "10", so "11" counts as newer and "10" as the same.
        For Each served As String In {"11", "10"}
            Serve(served)
            Dim prompt As Form6 = Nothing
            Dim notice As Boolean
            ' The first step keeps the console and closes the update message box if one is up; the
            ' second closes the main window, after which Run returns.
            Steps(Sub()
                      prompt = MyProject.Forms.Form6
                      notice = CloseMessageBox()
                  End Sub, Sub() MyProject.Forms.Form1.Close())
            ' A file left from the last run is replaced.
            IO.File.WriteAllText(MyProject.Application.Info.DirectoryPath & "/verifiy.txt", "9")
            ' Runs the program's own startup on this thread and returns only once its message loop
            ' ends.
            Call New MyApplication().Run(New String() {})
            Assert.StartsWith("mhwff command prompt version 1.0" & vbNewLine, prompt.Label1.Text)
            Assert.Contains(">Set version. Downloading file from verify-host.example." & vbNewLine & ">Downloaded." & vbNewLine, prompt.Label1.Text)
            If served = "11" Then
                Assert.Contains(">update found!  update from 1.0 to 11" & vbNewLine, prompt.Label1.Text)
                Assert.True(notice)
            Else
                Assert.DoesNotContain("update found!", prompt.Label1.Text)
                Assert.False(notice)
            End If
            Assert.False(IO.File.Exists(MyProject.Application.Info.DirectoryPath & "/verifiy.txt"))
            Assert.True(prompt.IsDisposed)
            ' Clears the forms and flags, so the second round starts from fresh default instances.
            Dispose()
        Next

        ' A failed download is told on the console, and the main window opens all the same.
        Serve(Nothing)
        Dim opened As Boolean
        ' With no file served the host answers 404; the one step checks that the main window
        ' opened anyway, then closes it.
        Steps(Sub()
                  opened = MyProject.Forms.Form1.Visible
                  MyProject.Forms.Form1.Close()
              End Sub)
        Dim failed As Form6 = MyProject.Forms.Form6
        Call New MyApplication().Run(New String() {})
        Assert.True(opened)
        Assert.Contains(">The remote server returned an error: (404) Not Found." & vbNewLine, failed.Label1.Text)
        Assert.DoesNotContain("Downloaded.", failed.Label1.Text)
    End Sub

    <Fact>
    Public Sub FactBoxRemovesBlockedCharacterAndWarns()
        Dim main As Form1 = OpenMain()
        ' A letter is removed at once, and the warning label and the oval show.
        main.TextBox1.Text = "10 + 5a"
        Assert.Equal("10 + 5", main.TextBox1.Text)
        Assert.True(main.Label6.Visible)
        Assert.True(main.OvalShape1.Visible)
        main.TextBox1.Text = "10 + 5" & vbNewLine & "4 * 3)"
        Assert.Equal("10 + 5" & vbNewLine & "4 * 3", main.TextBox1.Text)
        ' An allowed digit stays, so "4 * 3" plus "7" becomes "4 * 37".
        main.TextBox1.Text &= "7"
        Assert.Equal("10 + 5" & vbNewLine & "4 * 37", main.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub PresetFillsFactBox()
        Dim main As Form1 = OpenMain()
        Steps(Sub()
                  ' Index 2 is the third preset, the products; Form2 turns its commas into line
                  ' breaks and then closes itself.
                  MyProject.Forms.Form2.ListBox1.SelectedIndex = 2
                  MyProject.Forms.Form2.Button1.PerformClick()
              End Sub)
        main.Button3.PerformClick()
        Assert.Equal("2 * 3" & vbNewLine & "4 * 3" & vbNewLine & "5 * 5" & vbNewLine & "6 * 7" & vbNewLine & "9 * 8", main.TextBox1.Text)
        Assert.False(MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub TimedTestCountsAnswersAndResultsShowThem()
        Dim main As Form1 = OpenMain()
        ' Traced through Form4: "15" is right for 10 + 5, the blank is skipped without advancing,
        ' "1" is wrong for 5 - 5, "1" is right for 3 / 3 and "12" is right for 4 * 3, giving 3, 1
        ' and 4.
        main.TextBox1.Text = "10 + 5" & vbNewLine & "5 - 5" & vbNewLine & "3 / 3" & vbNewLine & "4 * 3"
        Dim results As New List(Of String)
        Steps(Sub()
                  Dim test As Form4 = MyProject.Forms.Form4
                  results.Add(test.Label1.Text)
                  For Each answer As String In {"15", "", "1", "1", "12"}
                      test.TextBox1.Text = answer
                      test.Button1.PerformClick()
                  Next
              End Sub, Sub()
                           ' The second step runs in the Results window, which Button5 opens after
                           ' the test has closed.
                           Dim shown As Form7 = MyProject.Forms.Form7
                           results.AddRange({shown.TextBox1.Text, shown.TextBox2.Text, shown.TextBox3.Text, shown.TextBox4.Text})
                           shown.Close()
                       End Sub)
        main.Button1.PerformClick()
        Assert.True(Form4.restartOnClose)
        main.Button5.PerformClick()
        Assert.Equal({"10 + 5 =", "3", "1", "4"}, results.Take(4))
        Assert.StartsWith("0 min ", results(4))
    End Sub

    <Fact>
    Public Sub TimedTestEndsWhenTimeIsUpOrThereAreNoFacts()
        Dim main As Form1 = OpenMain()
        main.TextBox1.Text = "10 + 5" & vbNewLine & "5 - 5"
        ' With 0 minutes the test starts at 0 seconds left; the step answers the first fact before
        ' the first tick, which takes the count to -1 with 1 second taken and ends the test.
        main.Textbox2.Value = 0
        Steps(Sub()
                  MyProject.Forms.Form4.TextBox1.Text = "15"
                  MyProject.Forms.Form4.Button1.PerformClick()
              End Sub)
        main.Button1.PerformClick()
        Assert.Equal({"1", "0", "1", "0 min 1 sec"}, {MyProject.Forms.Form7.TextBox1.Text, MyProject.Forms.Form7.TextBox2.Text, MyProject.Forms.Form7.TextBox3.Text, MyProject.Forms.Form7.TextBox4.Text})
        ' With no facts, Form4_Load posts EndTest before any tick, so every count and the time are
        ' 0 and no step is needed.
        main.TextBox1.Text = ""
        main.Textbox2.Value = 3
        main.Button1.PerformClick()
        Assert.Equal({"0", "0", "0", "0 min 0 sec"}, {MyProject.Forms.Form7.TextBox1.Text, MyProject.Forms.Form7.TextBox2.Text, MyProject.Forms.Form7.TextBox3.Text, MyProject.Forms.Form7.TextBox4.Text})
    End Sub

    <Fact>
    Public Sub CheckForUpdatesShowsServedVersion()
        Dim main As Form1 = OpenMain()
        Dim shown As New List(Of String)
        For Each served As String In {"11", "10"}
            ' Form5 disposes itself on close, so each Button4 click loads a new instance that
            ' reads the version just served.
            Serve(served)
            Steps(Sub()
                      shown.Add(MyProject.Forms.Form5.Label1.Text)
                      MyProject.Forms.Form5.Close()
                  End Sub)
            main.Button4.PerformClick()
        Next
        Assert.Contains("from 1.0 to 11", shown(0))
        Assert.StartsWith("No updates found", shown(1))
    End Sub

    <Fact>
    Public Sub TutorialStepsAndQuits()
        Dim main As Form1 = OpenMain()
        main.Button6.PerformClick()
        Assert.True(main.Label4.Visible)
        Assert.StartsWith("Welcome", main.Label4.Text)
        ' The first step highlights the Results button, Button5, in red and sets the shared
        ' tutorial flag.
        main.Button7.PerformClick()
        Assert.True(Form1.tut)
        Assert.Equal(Color.Red, main.Button5.BackColor)
        main.Button7.PerformClick()
        Assert.Equal("This is the Presets button Click on it to continue", main.Label4.Text)
        Assert.Equal(Color.Red, main.Button3.BackColor)
        For i As Integer = 3 To 7
            main.Button7.PerformClick()
        Next
        Assert.False(main.Button7.Enabled)
        Assert.StartsWith("This is the end", main.Label4.Text)
        ' PerformClick does nothing on a disabled button, so the tutorial stays on its last step.
        main.Button7.PerformClick()
        ' Button8 quits: it clears the flag, hides the text and enables Button7 again.
        main.Button8.PerformClick()
        Assert.False(Form1.tut)
        Assert.False(main.Label4.Visible)
        Assert.True(main.Button7.Enabled)
        main.Button6.PerformClick()
        main.Button7.PerformClick()
        Assert.StartsWith("This is the Results Button", main.Label4.Text)
    End Sub

    <Fact>
    Public Sub CommandBoxOpensAndSavesFile()
        ' The command box opens files from this folder; it is made if it is absent.
        Dim folder As String = FileIO.SpecialDirectories.ProgramFiles & "/Math Help with fast facts"
        Dim madeFolder As Boolean = Not IO.Directory.Exists(folder)
        IO.Directory.CreateDirectory(folder)
        Dim file As String = folder & "/mhwff-test.txt"
        IO.File.WriteAllText(file, "10 + 5")
        Try
            Dim main As Form1 = OpenMain()
            Dim opened As String = Nothing
            Steps(Sub()
                      Dim editor As Form9 = MyProject.Forms.Form9
                      opened = editor.TextBox1.Text
                      editor.TextBox1.Text = "4 * 3"
                      editor.Button1.PerformClick()
                      editor.Button2.PerformClick()
                  End Sub)
            ' Typing the command and a line break runs it: Form9 opens modally with the file's
            ' text, and the step replaces that text, saves with Button1 and closes with Button2.
            main.TextBox3.Text = "Open File mhwff-test.txt" & vbNewLine
            Assert.Equal("10 + 5", opened)
            Assert.Equal("4 * 3", IO.File.ReadAllText(file))
            Assert.Equal("", main.TextBox3.Text)

            ' A name that is not there is told in a message box.
            Dim told As Boolean
            Steps(Sub() told = CloseMessageBox())
            main.TextBox3.Text = "Open File mhwff-missing.txt" & vbNewLine
            Assert.True(told)
            Assert.Equal("", main.TextBox3.Text)
        Finally
            IO.File.Delete(file)
            If madeFolder Then IO.Directory.Delete(folder)
        End Try
    End Sub

    <Fact>
    Public Sub MainWindowIsRestoredUnlessTheTestFlagIsClear()
        Dim main As Form1 = OpenMain()
        ' Hiding the main window is undone at once and logged on the console.
        main.Visible = False
        Assert.True(main.Visible)
        Assert.Contains(">Unexpected close detected!! Restarting..." & vbNewLine, MyProject.Forms.Form6.Label1.Text)
        main.Dispose()
        ' By the time Form8's dialog returns, a new main window shows and a second restart message
        ' is logged.
        MyProject.Forms.Form8.ShowDialog()
        Assert.True(MyProject.Forms.Form1.Visible)
        Assert.Contains(">Unexpected close detected!! Restarting Main...." & vbNewLine, MyProject.Forms.Form6.Label1.Text)

        ' Closed with the flag set, the console stays and its timer opens the main window again;
        ' a click on the time box clears it, and closed then, the console closes too.
        Dispose()
        Serve("10")
        Dim prompt As Form6 = MyProject.Forms.Form6
        Dim reopened, cleared As Boolean
        Steps(Sub()
                  Form4.restartOnClose = True
                  ' Removing the file makes the next download fail with the 404 asserted below.
                  Serve(Nothing)
                  MyProject.Forms.Form1.Close()
              End Sub, Sub()
                           reopened = MyProject.Forms.Form1.Visible AndAlso Not prompt.IsDisposed
                           ' The click goes to the time box's child control at index 1, as a mouse
                           ' click on the box would.
                           Click(MyProject.Forms.Form1.Textbox2.Controls(1))
                           cleared = Not Form4.restartOnClose
                           MyProject.Forms.Form1.Close()
                       End Sub)
        prompt.Show()
        Dim started As Date = Now
        ' Messages are pumped until the console disposes itself, with a 10-second limit, so a hang
        ' fails the asserts instead of blocking.
        While Not prompt.IsDisposed AndAlso (Now - started).TotalSeconds < 10
            Application.DoEvents()
        End While
        Assert.True(reopened)
        Assert.Contains(">The remote server returned an error: (404) Not Found." & vbNewLine, prompt.Label1.Text)
        Assert.True(cleared)
        Assert.True(prompt.IsDisposed)
    End Sub
End Class
