Imports Math_Help_with_fast_facts.My

''' <summary>
''' Serves the update file, opens the main window and drives the program's modal windows from
''' inside their own message loops, so no test waits on one.
''' </summary>
Module Helpers
    Private hostFolder As String

    ''' <summary>
    ''' Makes the update-host stand-in serve this version (no file for Nothing), starting it on
    ''' the first call and pointing the program's web requests at it as their proxy.
    ''' </summary>
    Sub Serve(ByVal version As String)
        If hostFolder Is Nothing Then
            hostFolder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "mhwff-update-host")).FullName
            Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            free.Start()
            Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
            free.Stop()
            Dim host As New Threading.Thread(Sub() UpdateHost.UpdateHost.Serve(port, hostFolder)) With {.IsBackground = True}
            host.Start()
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
            Threading.Thread.Sleep(300)
        End If
        Dim file As String = IO.Path.Combine(hostFolder, "verifiy.txt")
        If version Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, version)
    End Sub

    ''' <summary>
    ''' Runs one step at each tick of a timer on this thread while a modal window is open: each
    ''' step answers the modal window that is open by then.
    ''' </summary>
    Sub Steps(ParamArray actions() As Action)
        Dim t As New Timer With {.Interval = 50}
        Dim index As Integer = 0
        AddHandler t.Tick, Sub()
                               If Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal) Then
                                   index += 1
                                   If index = actions.Length Then t.Dispose()
                                   actions(index - 1)()
                               End If
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Shows the main window as the console does, with no update file waiting for it.
    ''' </summary>
    Function OpenMain() As Math_Help_with_fast_facts.Form1
        IO.File.Delete(MyProject.Application.Info.DirectoryPath & "/verifiy.txt")
        MyProject.Forms.Form1.Show()
        Return MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Raises Click on a control as a mouse click on it does.
    ''' </summary>
    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Closes the open message box, and tells whether one was open.
    ''' </summary>
    Function CloseMessageBox() As Boolean
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                f.Close()
                Return True
            End If
        Next
        Return False
    End Function
End Module
