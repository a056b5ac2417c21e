<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What every test shares: the stub server on a fresh copy of the sample gym, fresh user data,
' the sample gym set by the test's own call, and answers to the dialogs that the program opens.
Public Module Harness
    Public Const Gym As String = "Voorbeeldgym"
    ''' <summary>
    ''' Named by process id, so two test runs on one machine never share a folder; Prepare wipes it
    ''' before each test.
    ''' </summary>
    Public ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "VideoUploader.Tests." & Process.GetCurrentProcess().Id)
    Public ReadOnly Served As String = Path.Combine(Work, "server")
    ''' <summary>
    ''' Kept running from test to test; only a serverUp:=False test stops it, and the next test that
    ''' wants it up starts a new one.
    ''' </summary>
    Private Server As Process

    ''' <summary>
    ''' Module constructor: on DomainUnload the server is killed and Work removed.
    ''' </summary>
    Sub New()
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf Finish
    End Sub

    ' Runs a test on a thread of its own, so that what Application.Exit leaves in a thread's
    ' message queue does not end the next test's dialogs.
    Public Sub Test(body As Action, Optional serverUp As Boolean = True)
        Prepare(serverUp)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        ' WinForms forms and dialogs need a single-threaded apartment.
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        ' Rethrows on the runner's thread with the body's own stack trace, so an assertion that
        ' fails in the body fails the test.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Prepare(serverUp As Boolean)
        ' Mono derives UserAppDataPath from XDG_CONFIG_HOME, so the program's user data lands
        ' under Work and is wiped with it below.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Work, "config"))
        ' Mono reads application settings from the entry program's config, which a test run has not.
        VideoUploader.My.Settings("Server") = "127.0.0.1"
        VideoUploader.My.Settings.Sportschoolnaam = Gym
        ' Clears the last test's user data and served files; a server still running keeps serving
        ' the same Served path, which is refilled next.
        If Directory.Exists(Work) Then Directory.Delete(Work, True)
        Dim sample As String = Path.Combine(Repo(), "stubs", "var")
        For Each file As String In Directory.GetFiles(sample, "*", SearchOption.AllDirectories)
            ' Keeps the path below stubs/var: stubs/var/www/a.txt becomes Served/var/www/a.txt,
            ' the +1 skipping the separator.
            Dim copy As String = Path.Combine(Served, "var", file.Substring(sample.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(copy))
            IO.File.Copy(file, copy)
        Next
        If serverUp AndAlso Server Is Nothing Then
            Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format("""{0}"" ""{1}""", Path.Combine(Repo(), "stubs", "sftp_server.py"), Served)) With {.UseShellExecute = False})
            Dim started As Date = Date.Now
            ' Polls every 100 ms until port 22 accepts, the process ends or 20 seconds pass.
            Do Until Listening() OrElse Server.HasExited OrElse Date.Now - started > TimeSpan.FromSeconds(20)
                Threading.Thread.Sleep(100)
            Loop
            Assert.False(Server.HasExited, "the stub server did not start: is port 22 taken?")
        ElseIf Not serverUp Then
            StopServer()
        End If
    End Sub

    Private Sub Finish(sender As Object, e As EventArgs)
        StopServer()
        If Directory.Exists(Work) Then Directory.Delete(Work, True)
    End Sub

    Private Sub StopServer()
        If Server Is Nothing Then Return
        ' Kill only a live process; WaitForExit makes sure it has ended before Server is cleared
        ' for a later start.
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit()
        Server = Nothing
    End Sub

    Private Function Listening() As Boolean
        Try
            ' Any accepted TCP connection counts as listening; no SFTP handshake is tried.
            Using client As New Net.Sockets.TcpClient("127.0.0.1", 22)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    Public Function Repo() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(Path.Combine(folder, "stubs", "sftp_server.py"))
            ' Trimming first matters: GetDirectoryName("/a/b/") gives "/a/b", so a BaseDirectory
            ' ending in a slash would not move up on the first pass.
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    ' Runs the action while a timer answers each dialog that opens: a message box is closed and
    ' its text kept, any other modal form is handed to answer once. Returns the messages.
    Public Function Answering(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New HashSet(Of Form)
        ' A WinForms timer ticks through this thread's message loop, so it fires only while action
        ' runs one, such as the loop of a modal dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       ' HashSet.Add returns False for a form seen on an earlier
                                       ' tick, so each dialog is handled once; modeless windows
                                       ' such as MainWindow are skipped.
                                       If Not open.Modal OrElse Not answered.Add(open) Then Continue For
                                       ' MessageBoxForm is Mono's message box form, and its text
                                       ' is read from the private msgbox_text field by reflection.
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           messages.Add(CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)))
                                           open.Close()
                                       ElseIf answer IsNot Nothing Then
                                           ' BeginInvoke runs answer through the dialog's message
                                           ' queue after this tick returns, not inside the tick
                                           ' handler.
                                           open.BeginInvoke(answer, open)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposed even when action throws, so no timer outlives the call to answer a later
            ' dialog.
            timer.Dispose()
        End Try
        Return messages
    End Function

    Public Function Videos(folderName As String, ParamArray names As String()) As String
        Dim folder As String = Path.Combine(Work, folderName)
        Directory.CreateDirectory(folder)
        For Each name As String In names
            ' Makes a one-second 64x48 test pattern at 5 frames a second; ffmpeg picks the
            ' container from the extension, so Een.avi really is AVI.
            Dim info As New ProcessStartInfo("ffmpeg", String.Format("-y -loglevel error -f lavfi -i testsrc=duration=1:size=64x48:rate=5 ""{0}""", Path.Combine(folder, name)))
            info.UseShellExecute = False
            Using ffmpeg As Process = Process.Start(info)
                ffmpeg.WaitForExit()
                Assert.Equal(0, ffmpeg.ExitCode)
            End Using
        Next
        Return folder
    End Function

    Public Function ChooseFolder(window As MainWindow, folder As String) As List(Of String)
        ' The folder dialog opens at this path, so accepting it picks the folder for btGetFolder's
        ' handler.
        window.fbdVideoFolder.SelectedPath = folder
        Return Answering(Sub() window.btGetFolder.PerformClick(), Sub(dialog) dialog.AcceptButton.PerformClick())
    End Function

    ' Names a video with the first exercise that the search gives, and "+".
    Public Sub NameVideo(window As MainWindow, video As String, search As String)
        window.lbVideos.SelectedItem = video
        window.tbNaam.Text = search
        ' Takes the first suggestion; btToevoegen then names the selected video, and any message
        ' fails the step.
        window.lbSuggesties.SelectedIndex = 0
        Assert.Empty(Answering(Sub() window.btToevoegen.PerformClick()))
    End Sub

    Public Function Named(name As String) As String
        ' With "" this gives the Benoemd folder itself, ending in a slash.
        Return Application.UserAppDataPath & "/Benoemd/" & name
    End Function

    Public Function Started() As MainWindow
        Dim window As MainWindow = Nothing
        ' Built inside Answering because the constructor can show a message box, as in a server
        ' outage; here none may appear.
        Assert.Empty(Answering(Sub() window = New MainWindow()))
        window.Show()
        Return window
    End Function
End Module
