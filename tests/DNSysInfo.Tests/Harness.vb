''' <summary>
''' Shared steps of the tests: the program's own start, a message pump, scripted answers to the
''' dialogs that the program opens, and the program in a child process for the paths that end it.
''' The in-process tests use the current user's settings (DNSysinfo\Options), which they clear.
''' </summary>
Public Module Harness

    ''' <summary>
    ''' The program's Application.ProductVersion (the test host has another).
    ''' </summary>
    Public ReadOnly ProgramVersion As String = GetType(Form1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

    Public ReadOnly Work As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "dnsysinfo-tests-" & Process.GetCurrentProcess().Id)).FullName

    ''' <summary>
    ''' Fresh settings, read back as the start reads them, and the shared state of a new start.
    ''' </summary>
    Public Sub Reset()
        Pending.ForEach(Sub(t) t.Stop())
        Pending.Clear()
        Try
            DeleteSetting("DNSysinfo")
        Catch
        End Try
        SaveSetting("DNSysinfo", "Options", "DNRunAtStar", False)
        LoadSettings()
        DNHidden = False : DNRightSize = True : Recording = False : InitializingDN = False : ResetAsk = False
        DNAlertDisplayed = False : DNMessDisplayed = False : DNDrawingAlert = False : DNAlertClose = False
        DNForm2Visible = False : DNFrmSettingsCVisible = False : DNMailSending = False : DNOldMail = ""
        DNAlTimeElapsed = 0
    End Sub

    ''' <summary>
    ''' Runs the message loop for up to the given seconds, or until the condition holds.
    ''' </summary>
    Public Function Pump(ByVal seconds As Double, Optional ByVal condition As Func(Of Boolean) = Nothing) As Boolean
        Dim stopAt As Date = Date.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition IsNot Nothing AndAlso condition() Then Return True
            Threading.Thread.Sleep(10)
        Loop While Date.Now < stopAt
        Return condition Is Nothing
    End Function

    ''' <summary>
    ''' The timers of WhenOpen; Reset stops those that a test left waiting.
    ''' </summary>
    Private ReadOnly Pending As New List(Of Timer)

    ''' <summary>
    ''' Once an open form of type T is ready, runs act on it, from a timer, so that a modal
    ''' dialog is answered from inside its own loop. Returns the forms it acted on.
    ''' </summary>
    Public Function WhenOpen(Of T As Form)(ByVal act As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing) As List(Of T)
        Dim seen As New List(Of T)
        Dim tm As New Timer With {.Interval = 100}
        Pending.Add(tm)
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    Dim x As T = TryCast(f, T)
                                    If x IsNot Nothing AndAlso x.Visible AndAlso (ready Is Nothing OrElse ready(x)) Then
                                        tm.Stop()
                                        seen.Add(x)
                                        Shown.Add(x)
                                        act(x)
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Return seen
    End Function

    ''' <summary>
    ''' Answers the next message box with the button of that text, and adds its title to titles.
    ''' </summary>
    Public Sub AnswerMessageBox(ByVal button As String, Optional ByVal titles As List(Of String) = Nothing)
        WhenOpen(Of Form)(Sub(box)
                              If titles IsNot Nothing Then titles.Add(box.Text)
                              box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                          End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Sub

    Public EulasAgreed As Integer

    ''' <summary>
    ''' The program's start as Sub Main does it (after LoadSettings, which Reset calls), with the
    ''' licence agreed if it is asked.
    ''' </summary>
    Public Function StartDisplay() As Form1
        WhenOpen(Of Eula)(Sub(e)
                              EulasAgreed += 1
                              e.Button1.PerformClick()
                          End Sub)
        Dim f As New Form1()
        f.Show()
        Assert.True(Pump(15, Function() f.NotifyIcon1.Visible AndAlso f.Visible = DNForm1Visible), "the display did not start")
        Return f
    End Function

    ''' <summary>
    ''' The dialogs that the tests answered. Finish disposes them on the thread that showed them:
    ''' finalized later, Mono's forms would reach a message loop that has ended.
    ''' </summary>
    Public ReadOnly Shown As New List(Of Form)

    ''' <summary>
    ''' Stops a display that a test started (closing it would end the process).
    ''' </summary>
    Public Sub Finish(ByVal f As Form1)
        f.EndDNSys()
        f.Hide()
        f.Dispose()
        Shown.ForEach(Sub(d) d.Dispose())
        Shown.Clear()
    End Sub

    ''' <summary>
    ''' Calls a private member of the program, such as an event handler.
    ''' </summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Public Function Click(ByVal link As LinkLabel) As LinkLabelLinkClickedEventArgs
        Return New LinkLabelLinkClickedEventArgs(If(link.Links.Count > 0, link.Links(0), New LinkLabel.Link()))
    End Function

    ''' <summary>
    ''' Opens the settings window through the tray menu, runs act in it and closes it. A failure
    ''' in act is raised here, past the menu's own error handler.
    ''' </summary>
    Public Sub InSettings(ByVal f As Form1, ByVal act As Action(Of Form2))
        Dim failure As Exception = Nothing
        Dim opened As List(Of Form2) = WhenOpen(Of Form2)(Sub(s)
                                                               Pump(0.3)
                                                               Try
                                                                   act(s)
                                                               Catch ex As Exception
                                                                   failure = ex
                                                               End Try
                                                               s.Close()
                                                           End Sub, Function(s) Not InitializingDN)
        f.MenuItem3.PerformClick()
        If failure IsNot Nothing Then Throw New Exception("in the settings window", failure)
        Assert.Single(opened)
    End Sub

    Public Function Setting(ByVal key As String) As String
        Return GetSetting("DNSysinfo", "Options", key, "")
    End Function

    Public Function MemInfo(ByVal key As String) As Double
        For Each line As String In IO.File.ReadAllLines("/proc/meminfo")
            If line.StartsWith(key & ":") Then Return Val(line.Substring(key.Length + 1))
        Next
        Return 0
    End Function

    ''' <summary>
    ''' This test assembly run as the program under the scenario of Driver, with its own home
    ''' (settings) and temporary folder (pid file).
    ''' </summary>
    Public Function Child(ByVal scenario As String, ByVal home As String) As Process
        IO.Directory.CreateDirectory(home)
        Dim psi As New ProcessStartInfo("mono", """" & Assembly.GetExecutingAssembly().Location & """ " & scenario)
        psi.UseShellExecute = False
        psi.EnvironmentVariables("HOME") = home
        psi.EnvironmentVariables("TMPDIR") = home
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    ''' <summary>
    ''' A setting that a child process stored, read from Mono's registry files in its home.
    ''' </summary>
    Public Function ChildSetting(ByVal home As String, ByVal key As String) As String
        Dim file As String = IO.Path.Combine(home, ".mono/registry/CurrentUser/software/vb and vba program settings/dnsysinfo/options/values.xml")
        If Not IO.File.Exists(file) Then Return Nothing
        For Each v As Xml.Linq.XElement In Xml.Linq.XDocument.Load(file).Root.Elements("value")
            If v.Attribute("name").Value = key Then Return v.Value
        Next
        Return Nothing
    End Function

End Module
