Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The version check at start, the updater and the web links, against the web server stand-in
''' (stubs/webserver) reached as the HTTP proxy, as the README's start command does.
''' </summary>
Public Class ServerTests
    ''' <summary>
    ''' The test output folder, which holds Autoskola7.exe, the updater, WebServer.exe and the www
    ''' folder that WebServer.exe serves.
    ''' </summary>
    Private ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Binding to port 0 lets the OS pick an unused loopback port. The port is read and then
    ''' released, so another process could take it before it is used.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>The stand-in on a free port, serving www beside it, with the new version to download.</summary>
    Private Function Server(ByRef port As Integer) As Process
        ' port is ByRef so that the caller learns which port was chosen here.
        port = FreePort()
        ' The program's own executable is served as the next version, so that the download can
        ' later be compared byte for byte.
        File.Copy(Path.Combine(Here, "Autoskola7.exe"), Path.Combine(Here, "www", "aktualizujautoskola7001.exe"), True)
        Dim p = Process.Start(New ProcessStartInfo("mono", "WebServer.exe " & port) With {.UseShellExecute = False, .WorkingDirectory = Here, .RedirectStandardOutput = True})
        ' Waits for the server's first console line, which it prints only after it starts
        ' listening. No request can reach it earlier.
        p.StandardOutput.ReadLine()
        Return p
    End Function

    ''' <summary>Ids of the running processes whose command line contains part; waits up to 20 s for one.</summary>
    Private Shared Function Running(part As String) As List(Of Integer)
        ' Polls up to 200 times, 100 ms apart. /proc/<id>/cmdline separates arguments with NUL
        ' characters, which is why callers search for a path, then NullChar, then "none".
        For i = 1 To 200
            Dim ids As New List(Of Integer)
            For Each d In Directory.GetDirectories("/proc")
                Dim id As Integer
                Try
                    ' A process may exit between the directory listing and the read, which raises
                    ' IOException; such a process is skipped.
                    If Integer.TryParse(Path.GetFileName(d), id) AndAlso File.ReadAllText(d & "/cmdline").Contains(part) Then ids.Add(id)
                Catch ex As IOException
                End Try
            Next
            If ids.Count > 0 Then Return ids
            Threading.Thread.Sleep(100)
        Next
        Return New List(Of Integer)
    End Function

    Private Shared Sub Kill(ids As List(Of Integer))
        For Each id In ids
            Process.GetProcessById(id).Kill()
        Next
    End Sub

    Private Function StartShown(proxyPort As Integer) As MainForm
        ' Changes the default proxy before the main window is built, so the window's later web
        ' requests go to the local server.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & proxyPort)
        Return Start()
    End Function

    <Fact>
    Sub StartReportsTheNewerVersionOrThatTheServerIsDown()
        Dim port As Integer
        Dim stubs As New List(Of Process)
        ' The default proxy is shared by the whole test process, so it is saved here and restored
        ' in Finally.
        Dim saved = WebRequest.DefaultWebProxy
        Dim verzia = Path.Combine(Here, "www", "verzia.txt")
        Try
            stubs.Add(Server(port))
            Dim m = StartShown(port)
            ' While verzia.txt is served, showing the window reports a newer version and label1
            ' stays hidden.
            Assert.Equal({"There is available newer edition of the program. Update automatically clicking to About program -> Update..."}, Messages(Sub() m.Show()))
            Assert.False(Ctl(m, "label1").Visible)

            ' Once verzia.txt is renamed, the newly started server answers 404. This shows as a
            ' connection error, and label1 becomes visible.
            File.Move(verzia, verzia & ".off")
            stubs.Add(Server(port))
            m = StartShown(port)
            Assert.StartsWith("Error in connection with server: ", Messages(Sub() m.Show())(0))
            Assert.True(Ctl(m, "label1").Visible)

            ' A fresh free port has no listener behind it, which gives the "server is
            ' inaccessible" message instead.
            m = StartShown(FreePort())
            Assert.Equal({"Server on the internet is inaccessible. Try again later or contact support@quizserver.example"}, Messages(Sub() m.Show()))
        Finally
            If File.Exists(verzia & ".off") Then File.Move(verzia & ".off", verzia)
            WebRequest.DefaultWebProxy = saved
            ' Every server started here is killed, and a new main window is made with the restored
            ' proxy.
            stubs.ForEach(Sub(p) p.Kill())
            Start()
        End Try
    End Sub

    ''' <summary>Runs the updater in the program's folder, as About > Update does; returns what it printed.</summary>
    Private Function Update(proxyPort As Integer, home As String) As String
        Directory.CreateDirectory(home)
        ' Runs the updater under mono from the test folder. HOME is set to the given folder, which
        ' under Mono is where My Documents resolves.
        Dim info As New ProcessStartInfo("mono", "aktualizujautoskola.exe") With {.UseShellExecute = False, .WorkingDirectory = Here, .RedirectStandardOutput = True, .RedirectStandardInput = True}
        ' The updater is a separate process, so it takes its proxy from http_proxy and not from
        ' this process's WebRequest settings.
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & proxyPort
        info.EnvironmentVariables("HOME") = home
        Dim p = Process.Start(info)
        ' One key is written and input is closed, so the updater's final "Press any key" prompt
        ' returns at once.
        p.StandardInput.Write("x")
        p.StandardInput.Close()
        ' Read up to its last prompt: the program it starts keeps the output open.
        Dim printed As New Text.StringBuilder()
        Do Until printed.ToString().EndsWith("Press any key to continue . . . ")
            Dim c = p.StandardOutput.Read()
            ' Read returns -1 at the end of the stream, so a closed output also ends the loop.
            If c < 0 Then Exit Do
            printed.Append(ChrW(c))
        Loop
        ' The updater gets 30 s to exit once its prompt has been answered.
        Assert.True(p.WaitForExit(30000))
        Return printed.ToString()
    End Function

    <Fact>
    Sub UpdaterDownloadsTheNextVersionBesideItselfAndStartsIt()
        Dim downloaded = Path.Combine(Here, "aktualizujautoskola7001.exe")
        Dim home = Path.Combine(Path.GetTempPath(), "updater" & FreePort())
        ' On the first run no server listens on the free port. The download fails, the prompt
        ' still appears, and no file is saved.
        Dim down = Update(FreePort(), home)
        Assert.DoesNotContain("Successfully", down)
        Assert.EndsWith("Press any key to continue . . . ", down)
        Assert.False(File.Exists(downloaded))

        Dim port As Integer
        Dim stub = Server(port)
        Try
            Dim printed = Update(port, home)
            Assert.Contains("There is the newest version on the server 7001", printed)
            Assert.Contains("Successfully downloaded file ""aktualizujautoskola7001.exe""", printed)
            ' The file saved beside the updater has the same bytes the server was given.
            Assert.Equal(File.ReadAllBytes(Path.Combine(Here, "Autoskola7.exe")), File.ReadAllBytes(downloaded))
            ' The updater starts the downloaded program with the argument none. That process is
            ' found here and killed so that it does not outlive the test.
            Dim started = Running(downloaded & ControlChars.NullChar & "none")
            Assert.NotEmpty(started)
            Kill(started)
        Finally
            stub.Kill()
            ' Removed so that the test folder again holds no downloaded version.
            File.Delete(downloaded)
        End Try
    End Sub

    <Fact>
    Sub AboutUpdateStartsTheUpdaterFromTheProgramsFolder()
        ' A server that takes the updater's request and never answers keeps it running to be seen.
        Dim silent As New TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        ' Set in this process's environment, so the updater that the menu starts inherits it.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & CType(silent.LocalEndpoint, IPEndPoint).Port)
        Try
            Click(Start(), "About program", "Update to the newest version from the internet")
            Dim accepted = silent.AcceptTcpClientAsync()
            ' Waits up to 20 s for the updater to connect.
            Assert.True(accepted.Wait(20000))
            Dim request = New StreamReader(accepted.Result.GetStream()).ReadLine()
            ' A request sent through a proxy carries the full URL in its first line, which shows
            ' what the updater asks for first.
            Assert.Equal("GET http://updates.example/rserver.txt HTTP/1.1", request)
            ' The menu starts the updater by its full path in the program's folder, with the
            ' argument none.
            Dim updater = Running(Path.Combine(Here, "aktualizujautoskola.exe") & ControlChars.NullChar & "none")
            Assert.NotEmpty(updater)
            Kill(updater)
        Finally
            ' Cleared so that processes started later by other tests do not inherit the proxy.
            Environment.SetEnvironmentVariable("http_proxy", Nothing)
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Sub WebLinksOpenInTheBrowser()
        Dim dir = Path.Combine(Path.GetTempPath(), "browser" & FreePort())
        Directory.CreateDirectory(dir)
        Dim seen = Path.Combine(dir, "opened.txt")
        ' The script named by BROWSER appends each argument it receives to opened.txt, one per
        ' line.
        File.WriteAllText(Path.Combine(dir, "browser"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & seen & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(dir, "browser")).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", Path.Combine(dir, "browser"))
        Try
            Dim m = Start()
            Click(m, "Log in", "Send reaction")
            Click(m, "Testing", "Run test First aid (only Slovak)")
            ' "Send reaction" and the label on the first-aid test window each open one link.
            Opened(Of FNahTest)().Label3Click(Nothing, Nothing)
            For i = 1 To 200
                ' The links open in separate processes, so this polls for up to 20 s until both
                ' lines are written.
                If File.Exists(seen) AndAlso File.ReadAllLines(seen).Length = 2 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The lines are sorted because the two launches may finish in either order.
            Assert.Equal({"http://miniaplikace.blueboard.cz/kniha/YOUR_GUESTBOOK_ID", "http://www.roadquiz.example"}, File.ReadAllLines(seen).OrderBy(Function(l) l))
        Finally
            Environment.SetEnvironmentVariable("BROWSER", Nothing)
        End Try
    End Sub
End Class
