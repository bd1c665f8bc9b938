''' <summary>
''' Checks the program's secondary windows from inside the test process: the update link and the
''' daily update check, version comparison, the advanced counter browser, e-mail sending, the About
''' box and the performance monitor link. Each test calls Reset and StartDisplay and ends in Finish.
''' Dialogs are answered by WhenOpen handlers that are registered before the action that opens them.
''' Outside pieces are a local HTTP server, an SMTP server, a dialog script and programs put first
''' on PATH. The tests reach them through environment variables and files, set before the program
''' asks for them.
''' </summary>
Public Class FormsTests

    ''' <summary>
    ''' The stubs folder lies five levels above the test binaries' folder. GetFullPath collapses the
    ''' ".." parts, so the path can be quoted for python3 and put at the front of PATH.
    ''' </summary>
    Private Shared ReadOnly Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs"))
    ''' <summary>
    ''' The folder sits under the harness's per-process Work folder, so two runs of the suite never
    ''' serve each other's version files.
    ''' </summary>
    Private Shared ReadOnly Updates As String = IO.Path.Combine(Work, "updates")

    ''' <summary>
    ''' A free port on this machine.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        ' Port 0 lets the system choose an unused loopback port. The listener only reserves it
        ' long enough to read the number, and stops so the server can bind it.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        ' The function's own name is the return variable, so this assignment is the result. It is
        ' read while the listener is still bound.
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Starts a server and waits until its port answers.
    ''' </summary>
    Private Shared Function Serve(ByVal port As Integer, ByVal file As String, ByVal args As String) As Process
        ' Standard output is redirected so a caller can read what the server printed once it is
        ' killed, as the e-mail test does.
        Dim psi As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p As Process = Process.Start(psi)
        ' Pump keeps the message loop running and polls about every 10 ms. Each poll opens and at
        ' once closes a TCP connection, so success means something accepts on the port. After 10
        ' seconds without an answer the assertion fails and names the program.
        Assert.True(Pump(10, Function()
                                 Try
                                     Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                                     End Using
                                     Return True
                                 Catch
                                     Return False
                                 End Try
                             End Function), file & " did not start")
        Return p
    End Function

    ''' <summary>
    ''' The update server's stand-in, reached through http_proxy, serving version as both files.
    ''' </summary>
    Private Shared Function UpdateServer(ByVal version As String) As Process
        ' Both folders get the same version so either check finds it. Later a test rewrites just
        ' one file to change what only one of the checks sees.
        For Each folder As String In {"monitor", "sysmonitor"}
            IO.Directory.CreateDirectory(IO.Path.Combine(Updates, folder))
            IO.File.WriteAllText(IO.Path.Combine(Updates, folder, "version.log"), version)
        Next
        Dim port As Integer = FreePort()
        ' The environment variable and the .NET default proxy both point at the local server.
        ' Requests for the update host then go to that port whichever proxy setting the program's
        ' HTTP code consults.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port & "/")
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port & "/")
        ' The three quoted arguments are the script, the folder it serves and the port it listens
        ' on.
        Return Serve(port, "python3", """" & IO.Path.Combine(Stubs, "update-server.py") & """ """ & Updates & """ " & port)
    End Function

    <Fact>
    Public Sub TheUpdateLinkShowsANewVersionUpToDateOrNA()
        Reset()
        ' 9.9.9 is above the program's own version, so the first check reports a newer version.
        Dim server As Process = UpdateServer("9.9.9")
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s)
                              ' The handler is private, so it is called through reflection, with
                              ' link-click arguments built from the label's first link.
                              CallPrivate(s, "LinkLabel4_LinkClicked", s.LinkLabel4, Click(s.LinkLabel4))
                              Assert.Equal("New Version Available", s.Label32.Text)
                              Assert.True(s.LinkLabel20.Visible)
                          End Sub)
            ' The result is also stored. Reopening the settings shows the same text without
            ' clicking the link again.
            Assert.Equal("True", Setting("NewVersion"))
            InSettings(f, Sub(s) Assert.Equal("New Version Available", s.Label32.Text))
            ' The daily check compares the same way, part by part: 2.1 is newer than 2.0.0, 1.9.9.9 is not.
            Dim daily As New List(Of Boolean)
            ' Only the "monitor" file changes here, and CheckUpdt's daily check returns True just
            ' for the newer value. So the daily check reads that file.
            For Each available As String In {"2.1", "1.9.9.9"}
                IO.File.WriteAllText(IO.Path.Combine(Updates, "monitor", "version.log"), available)
                daily.Add(f.CheckUpdt())
            Next
            Assert.Equal({True, False}, daily)
            ' The settings link reads the "sysmonitor" file. Given the program's own version, it
            ' reports Up-to-date.
            IO.File.WriteAllText(IO.Path.Combine(Updates, "sysmonitor", "version.log"), ProgramVersion)
            InSettings(f, Sub(s)
                              CallPrivate(s, "LinkLabel4_LinkClicked", s.LinkLabel4, Click(s.LinkLabel4))
                              Assert.Equal("Up-to-date", s.Label32.Text)
                              ' Killing the server inside the window makes the next click find
                              ' nothing at the proxy port, and the label falls back to NA.
                              server.Kill()
                              server.WaitForExit()
                              CallPrivate(s, "LinkLabel4_LinkClicked", s.LinkLabel4, Click(s.LinkLabel4))
                              Assert.Equal("NA", s.Label32.Text)
                          End Sub)
        Finally
            Finish(f)
            ' Kill is guarded because the server was already killed inside the window unless an
            ' earlier assertion failed.
            If Not server.HasExited Then server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub VersionsAreComparedPartByPart()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            Dim results As New List(Of String)
            InSettings(f, Sub(s)
                              For Each available As String In {"", "2.0.0", "2.0.1", "1.9.9b", "2.0.0.1", "2.1", "1.10.0", "2.0"}
                                  ' The second argument supplies the available version directly,
                                  ' so no request is made. Each call overwrites Label32, so
                                  ' reading it after each call gives one result per input, in
                                  ' order.
                                  s.ChckUpdt(True, available)
                                  results.Add(s.Label32.Text)
                              Next
                          End Sub)
            ' 2.0.0 against 2.0.0, 2.0.1, 1.9.9 (Val stops at "b"), 2.0.0.1, 2.1, 1.10.0 and 2.0 (2.0.0).
            Assert.Equal({"NA", "Up-to-date", "New Version Available", "Up-to-date", "New Version Available", "New Version Available", "Up-to-date", "Up-to-date"}, results)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub TheDailyCheckOpensTheUpdateMessageAtItsMinute()
        Reset()
        Dim server As Process = UpdateServer("9.9.9")
        ' Auto checking and the alert are both on. The time is one minute ahead in HH:mm, which
        ' drops the seconds. At 10:15:50 it becomes 10:16 and is reached after 10 s; at 10:15:01
        ' it is reached after 59 s. So the 75-second wait below covers every case.
        DNUpdateAuto = True
        DNUpdateAlert = True
        DNUpdateTime = Format(Now.AddMinutes(1), "HH:mm")
        Dim f As Form1 = StartDisplay()
        Try
            Dim messages As New List(Of String)
            ' The minute is recorded when the message appears. It must equal DNUpdateTime, which
            ' shows the message opened at its minute and not at start. Clicking Label1 closes it.
            WhenOpen(Of Form5)(Sub(a)
                                   messages.Add(Format(Now, "HH:mm") & "|" & a.Label6.Text & "|" & a.Label1.Text)
                                   CallPrivate(a, "Label1_Click_1", a, EventArgs.Empty)
                               End Sub)
            ' The wait ends only when one message was seen and DNMessDisplayed is clear again,
            ' that is, after the message closed.
            Assert.True(Pump(75, Function() messages.Count = 1 AndAlso Not DNMessDisplayed), "no update message")
            Assert.Equal(DNUpdateTime & "|QUANEDEX Sys Info Message|An update is available" & vbCrLf & "Check on" & vbCrLf & "http://updates.example/", messages(0))
        Finally
            Finish(f)
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AdvancedCountersListTheirValuesAndAddTheChosenCounter()
        Reset()
        ' The counter browser's dialog (zenity) answered by a script: it keeps its arguments and
        ' prints the answer, or fails as a cancel does.
        Dim bin As String = IO.Directory.CreateDirectory(IO.Path.Combine(Work, "zenity")).FullName
        Dim answer As String = IO.Path.Combine(bin, "answer")
        IO.File.WriteAllText(IO.Path.Combine(bin, "zenity"), "#!/bin/sh" & vbLf & "echo ""$*"" > """ & bin & "/args""" & vbLf & "[ -s """ & answer & """ ] || exit 1" & vbLf & "cat """ & answer & """" & vbLf)
        ' The script needs the execute bit. WaitForExit makes sure chmod has finished before the
        ' program can run it.
        Process.Start("chmod", "+x """ & IO.Path.Combine(bin, "zenity") & """").WaitForExit()
        ' Putting the folder first makes this script the one found under that name.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f As Form1 = StartDisplay()
        Try
            Dim lists As New List(Of String)
            Dim args As New List(Of String)
            InSettings(f, Sub(s)
                              WhenOpen(Of Form7)(Sub(c)
                                                     ' The wait lets the counter list in TextBox1 fill
                                                     ' with its current values before it is read.
                                                     Pump(2.5)
                                                     lists.Add(c.TextBox1.Text)
                                                     c._PerfDetail_0.Checked = True
                                                     ' The answer is written before the click, so the
                                                     ' script prints this counter path as the chosen
                                                     ' counter.
                                                     IO.File.WriteAllText(answer, "\System\Processes" & vbLf)
                                                     c.cmdAddCounter.PerformClick()
                                                     ' The recorded arguments are expected to carry the
                                                     ' chosen detail level and not the counters already
                                                     ' listed.
                                                     args.Add(IO.File.ReadAllText(IO.Path.Combine(bin, "args")))
                                                     lists.Add(c.TextBox1.Text)
                                                     ' An empty answer makes the script exit 1, so this
                                                     ' click acts as a cancel. The last assertion checks
                                                     ' that nothing new with that counter's name was
                                                     ' added beyond the text already there.
                                                     IO.File.WriteAllText(answer, "")
                                                     c.cmdAddCounter.PerformClick()
                                                     lists.Add(c.TextBox1.Text)
                                                     ' Button1 closes the counter window. The settings
                                                     ' window must still be visible afterwards.
                                                     c.Button1.PerformClick()
                                                 End Sub)
                              CallPrivate(s, "LinkLabel17_LinkClicked", s.LinkLabel17, Click(s.LinkLabel17))
                              Assert.True(s.Visible)
                          End Sub)
            Assert.Equal(3, lists.Count)
            ' Each line reads "name = value". Cutting before " = " leaves the names of the four
            ' counters listed at start, in order.
            Dim names As String() = lists(0).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Substring(0, l.IndexOf(" = "))).ToArray()
            Assert.Equal({"\Process(_total)\Thread Count", "\Memory\Committed Bytes", "\Processor(0)\% Processor Time", "\System\Context Switches/Sec"}, names)
            Assert.Matches("\\Memory\\Committed Bytes = \d+", lists(0))
            Assert.Matches("\\System\\Processes = \d+" & vbCrLf & "$", lists(1))
            Assert.Contains("Detail level 100", args(0))
            Assert.DoesNotContain("Thread Count", args(0))
            Assert.DoesNotContain("\System\Processes = ", lists(2).Replace(lists(1), ""))
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub AnEmailReachesTheSmtpServerAndAFailureKeepsTheMessage()
        Reset()
        ' Port 25 is fixed. "-u" keeps Python's output unbuffered, so everything the mail server
        ' printed is in the redirected output once it is killed.
        Dim smtp As Process = Serve(25, "/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:25")
        Dim f As Form1 = StartDisplay()
        Try
            ' send registers a one-shot handler for the mail form that fills in the address,
            ' server and text, then presses send. It must be called before whatever opens the
            ' form.
            Dim send = Sub(server As String, text As String)
                           WhenOpen(Of Form3)(Sub(m)
                                                  m.TextBox1.Text = "user@mail.example"
                                                  m.TextBox2.Text = server
                                                  m.TextBox3.Text = text
                                                  m.Button1.PerformClick()
                                              End Sub)
                       End Sub
            send("127.0.0.1", "Hello from the tray")
            ' The tray menu item opens the mail form that send is waiting for.
            f.MenuItem8.PerformClick()
            Assert.True(DNMailSent)
            Dim clock As New List(Of String)
            InSettings(f, Sub(s)
                              ' An empty server makes sending fail, and the status label shows the
                              ' error within 1.2 s. The text is recorded anyway, so a mismatch
                              ' shows up in the final assertion.
                              send("", "Not sent")
                              CallPrivate(s, "LinkLabel1_LinkClicked", s.LinkLabel1, Click(s.LinkLabel1))
                              Pump(1.2, Function() s.Label12.Text = "E-mail sending error")
                              clock.Add(s.Label12.Text)
                              Dim offered As New List(Of String)
                              ' After the failure, the next mail form opens filled with the failed
                              ' message and an empty server. The handler records that, sets a
                              ' working server and sends it. DNOldMail then being empty shows the
                              ' kept message was cleared.
                              WhenOpen(Of Form3)(Sub(m)
                                                     offered.Add(m.TextBox1.Text & "|" & m.TextBox2.Text & "|" & m.TextBox3.Text)
                                                     m.TextBox2.Text = "127.0.0.1"
                                                     m.Button1.PerformClick()
                                                 End Sub)
                              CallPrivate(s, "LinkLabel1_LinkClicked", s.LinkLabel1, Click(s.LinkLabel1))
                              clock.AddRange(offered)
                              Pump(1.2, Function() s.Label12.Text = "E-mail sent")
                              clock.Add(s.Label12.Text)
                          End Sub)
            Assert.Equal({"E-mail sending error", "user@mail.example||Not sent", "E-mail sent"}, clock)
            Assert.Equal("", DNOldMail)
            Assert.Equal("user@mail.example", Setting("DNMailAddress"))
            ' The server is killed before its output is read, so ReadToEnd returns everything it
            ' printed for both messages.
            smtp.Kill()
            smtp.WaitForExit()
            Dim printed As String = smtp.StandardOutput.ReadToEnd()
            Assert.Contains("From: user@mail.example", printed)
            Assert.Contains("To: author@software.example", printed)
            Assert.Contains("Hello from the tray", printed)
            Assert.Contains("Not sent", printed)
        Finally
            Finish(f)
            If Not smtp.HasExited Then smtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersionFromTheMenuAndTheSettingsLogo()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            Dim shown As New List(Of String)
            ' about registers a handler for one About window that records its two labels and
            ' closes it. It is called again before each opener.
            Dim about = Sub() WhenOpen(Of Form4)(Sub(a)
                                                      shown.Add(a.Label1.Text & " " & a.Label2.Text)
                                                      a.Button1.PerformClick()
                                                  End Sub)
            about()
            f.MenuItem9.PerformClick()
            InSettings(f, Sub(s)
                              about()
                              CallPrivate(s, "PictureBox1_Click", s.PictureBox1, EventArgs.Empty)
                          End Sub)
            ' ProgramVersion comes from the program's assembly attribute, not the test host's, so
            ' both openers must show the program's version.
            Assert.Equal({"QUANEDEX Sys Info Version " & ProgramVersion, "QUANEDEX Sys Info Version " & ProgramVersion}, shown)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub ThePerformanceMonitorLinkReachesItsStandIn()
        Reset()
        Dim opened As String = IO.Path.Combine(Work, "opened.log")
        ' Deleting the old log makes the wait below succeed only on this run's write.
        IO.File.Delete(opened)
        Environment.SetEnvironmentVariable("STUB_OPENED", opened)
        ' The copy under the stubs' bin folder is found first. The test expects it to write the
        ' command line it received to the file named by STUB_OPENED.
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Stubs, "bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s) CallPrivate(s, "LinkLabel18_LinkClicked", s.LinkLabel18, Click(s.LinkLabel18)))
            ' The program launches a separate process, so the file can appear only after the
            ' handler returns. The test waits up to 5 s.
            Assert.True(Pump(5, Function() IO.File.Exists(opened)))
            Assert.Equal({"perfmon.msc /s"}, IO.File.ReadAllLines(opened))
        Finally
            Finish(f)
        End Try
    End Sub

End Class
