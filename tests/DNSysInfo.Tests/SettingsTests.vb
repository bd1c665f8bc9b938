''' <summary>
''' Checks the settings window: the ways it opens, how its controls show and store settings and feed
''' the display, the coupling of high and low thresholds, the status and extended status pages,
''' colours, the reset prompts and the run-at-startup entry. In-process tests seed settings with
''' SaveSetting after Reset, open the window through InSettings or a WhenOpen handler, and compare
''' the controls with what Setting reads back. Answering Yes to a reset ends the process, so that
''' test runs the program as child processes with their own home and reads their stored values from
''' files.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub TheSettingsOpenFromTheTrayTheMenuTheLogoAndTheAlert()
        Reset()
        ' This is set before StartDisplay so the status popup is enabled, which the last opener
        ' needs.
        DNFormShowStat = True
        Dim f As Form1 = StartDisplay()
        Try
            Dim opened As New List(Of Form2)
            ' Each call registers a handler for one settings window. The handler waits until
            ' InitializingDN is clear, meaning the window finished loading, then records the
            ' window and closes it with Button1.
            Dim closeSettings = Sub() WhenOpen(Of Form2)(Sub(s)
                                                              opened.Add(s)
                                                              s.Button1.PerformClick()
                                                          End Sub, Function(s) Not InitializingDN)
            closeSettings()
            ' The first opener is a left-button mouse-up on the tray icon. Its handler is private,
            ' so it is called through reflection.
            CallPrivate(f, "NotifyIcon1_MouseUp", f.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            closeSettings()
            f.MenuItem3.PerformClick()
            closeSettings()
            CallPrivate(f, "PictureBox1_Click", f.PictureBox1, EventArgs.Empty)
            ' The alert's logo: on the status popup, shown while the display is hidden.
            closeSettings()
            ' The popup's handler is registered before the tray actions that bring it up. Its logo
            ' then opens the fourth settings window, answered by the handler queued just before.
            WhenOpen(Of Form5)(Sub(a) CallPrivate(a, "PictureBox1_Click", a.PictureBox1, EventArgs.Empty))
            f.MenuItem5.PerformClick()
            CallPrivate(f, "NotifyIcon1_MouseMove", f.NotifyIcon1, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
            ' Four distinct instances show that each opener created a new window rather than
            ' reusing one. DNForm2Visible is clear once the last one closed.
            Assert.Equal(4, opened.Distinct().Count())
            Assert.False(DNForm2Visible)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub OnABusyMachineTheTrayStillOpensTheSettingsAsADialogWithTheStoredValues()
        Reset()
        ' The stored refresh delay is loaded before start, so the window must show 0.5 and not its
        ' default.
        SaveSetting("DNSysinfo", "Options", "DNDelayRefresh", 0.5)
        LoadSettings()
        Dim f As Form1 = StartDisplay()
        Try
            Dim refresh As Decimal = 0
            Dim clockRuns As Boolean = False
            WhenOpen(Of Form2)(Sub(s)
                                   refresh = s.NumericUpDown1.Value
                                   Dim clock As String = s.Label12.Text
                                   ' Pump returns True only if the status clock in Label12 changes
                                   ' within 2 s. This shows the window's timers run while it is
                                   ' open from the tray.
                                   clockRuns = Pump(2, Function() s.Label12.Text <> clock)
                                   s.Button1.PerformClick()
                               End Sub, Function(s) Not InitializingDN)
            ' A message ahead of the opener's DoEvents holds it past the first ticks of the settings'
            ' Timer2 (100 ms) and Timer3 (500 ms).
            f.BeginInvoke(Sub() Threading.Thread.Sleep(600))
            ' The call returns only after the WhenOpen handler clicks Button1, so the values it
            ' captured can be checked right after.
            CallPrivate(f, "NotifyIcon1_MouseUp", f.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal(0.5D, refresh)
            Assert.True(clockRuns, "the settings' status stopped")
            Assert.True(f.NotifyIcon1.Visible)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub OptionsShowTheirSettingAndAChangeIsStoredAndReachesTheDisplay()
        Reset()
        ' DNShowPerc1 is stored as False and loaded, so its checkbox starts unchecked. The other
        ' options keep their defaults.
        SaveSetting("DNSysinfo", "Options", "DNShowPerc1", False)
        SaveSetting("DNSysinfo", "Options", "DNDelayRefresh", 0.5)
        LoadSettings()
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s)
                              Assert.False(s.CheckBox3.Checked)
                              Assert.True(s.CheckBox2.Checked)
                              Assert.Equal(0.5D, s.NumericUpDown1.Value)
                              Assert.Equal("Normal", s.DomainUpDown4.Text)
                              Assert.Equal("Green", s.ComboBox1.Text)
                              ' Each change takes effect at once. The one-second pump lets the
                              ' display pick it up before its bar, LCD and colour properties are
                              ' checked.
                              s.CheckBox3.Checked = True
                              s.RadioButton1.Checked = True
                              s.ComboBox1.SelectedItem = "Red"
                              s.DomainUpDown1.SelectedItem = "L"
                              s.DomainUpDown5.SelectedItem = "And"
                              Pump(1)
                              Assert.True(f.PB1.Show_Percent)
                              Assert.True(f.LbDotMatrix1.Visible)
                              Assert.Equal(DNCol(2, 1), f.PB1.Gradient_Fill_1)
                              Assert.Equal(DNCol(2, 1), f.PB1.Gradient_Fill_2)
                              ' With Save Settings off a change lasts for the session only.
                              s.CheckBox2.Checked = False
                              s.CheckBox4.Checked = False
                          End Sub)
            Assert.Equal("True", Setting("DNShowPerc1"))
            Assert.Equal("True", Setting("DNLCDMode"))
            Assert.Equal("2", Setting("DBPB1Color"))
            Assert.Equal("2", Setting("DBPB1ColorType"))
            Assert.Equal("True", Setting("DNAlHighConditionAnd"))
            Assert.Equal("False", Setting("DNSaveSettings"))
            Assert.Equal("", Setting("DNShowPerc2"))
            Assert.False(DNShowPerc2)
        Finally
            Finish(f)
        End Try
        ' Reloading after the session drops the unstored change. DNShowPerc2 returns to its
        ' default True, while the changes stored earlier stay.
        LoadSettings()
        Assert.True(DNShowPerc1 And DNLCDMode And DNShowPerc2)
    End Sub

    <Fact>
    Public Sub AHighThresholdStaysAboveItsLowOne()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s)
                              ' Setting the CPU high to 40, under a low of 50, pulls the low down
                              ' to 40 − 1 = 39. Raising the RAM low to 95, above a high of 90,
                              ' pushes the high up to 95 + 1 = 96. The stored values follow the
                              ' controls.
                              s.NumericUpDown5.Value = 50
                              s.NumericUpDown3.Value = 40
                              Assert.Equal(39D, s.NumericUpDown5.Value)
                              s.NumericUpDown4.Value = 90
                              s.NumericUpDown6.Value = 95
                              Assert.Equal(96D, s.NumericUpDown4.Value)
                          End Sub)
            Assert.Equal("40", Setting("DNAlCpuHigh"))
            Assert.Equal("39", Setting("DNAlCpuLow"))
            Assert.Equal("96", Setting("DNAlRamHigh"))
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub TheStatusShowsThisMachine()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            ' FirstOrDefault allows a cpuinfo without a "model name" line; the processor check is
            ' then skipped.
            Dim cpu As String = IO.File.ReadAllLines("/proc/cpuinfo").FirstOrDefault(Function(l) l.StartsWith("model name"))
            ' "PRETTY_NAME=" is 12 characters long. The rest is the OS name, with its surrounding
            ' quotes trimmed.
            Dim os As String = IO.File.ReadAllLines("/etc/os-release").First(Function(l) l.StartsWith("PRETTY_NAME=")).Substring(12).Trim(""""c)
            InSettings(f, Sub(s)
                              ' The pause lets the status timer fill the labels before they are
                              ' checked.
                              Pump(1.5)
                              Assert.Matches("\d\d:\d\d:\d\d", s.Label12.Text)
                              Assert.Equal(DBPB2Val & "%", s.Label38.Text)
                              Assert.Equal(DBPB2Val, s.PB2bis.Value)
                              Assert.Matches("^\d+(\.\d\d)? (MB|KB|bytes)$", s.Label37.Text)
                              ' CInt fails on text that is not a number, so this also checks the
                              ' label holds an integer.
                              Assert.InRange(CInt(s.Label46.Text), 1, 100000)
                              If cpu IsNot Nothing Then Assert.Equal(cpu.Substring(cpu.IndexOf(":"c) + 1).Trim(), s.Label39.Text)
                              Assert.StartsWith(os & vbNewLine, s.Label43.Text)
                              Assert.EndsWith(" hr(s)", s.Label35.Text)
                              Assert.Equal(Environment.UserName, s.Label48.Text)
                              Assert.Equal("Unknown", s.Label22.Text)
                          End Sub)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub ExtendedStatusListsTheSystemAndItsRefreshAddsNoDuplicates()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s)
                              ' The first click on this link shows the extended list in GroupBox8.
                              ' The second click at the end must return to GroupBox1.
                              CallPrivate(s, "LinkLabel21_LinkClicked", s.LinkLabel21, Click(s.LinkLabel21))
                              Dim items As List(Of String) = s.lstProc.Items.Cast(Of String)().ToList()
                              For Each part As String In {"[Network and Domain]", "[Displays and Screen]", "[Processor]", "[Drives]", "[Shared Folders]", "[CD/DVD-Rom]", "[HDD]", "[Processes]"}
                                  Assert.Contains(part, items)
                              Next
                              Assert.Contains("Computer Name: " & Environment.MachineName, items)
                              Assert.Contains("/", items)
                              ' A drive whose root is missing (no media) keeps its queried type.
                              Assert.Equal(DriveInfo.CDrive.eDriveTypes.No_Root, DriveInfo.CDriveInfo.GetDriveInfo("/no/media/").DriveType)
                              Assert.StartsWith("CPU: ", s.TreeView2.Nodes(0).Text)
                              Assert.StartsWith("Motherboard", s.TreeView2.Nodes(1).Text)
                              ' The check is for exactly six child nodes under the third node.
                              Assert.True(s.TreeView2.Nodes(2).Nodes.Count = 6)
                              ' Inside the window (Mono's layout of the designer clips the bottom of the form).
                              Assert.True(s.GroupBox8.Visible And s.ClientRectangle.Contains(s.GroupBox8.Location) And s.GroupBox8.Right <= s.ClientSize.Width)
                              ' Refreshed while short-lived processes start and end: one that ends while listed is left out.
                              Dim churn As Process = Process.Start(New ProcessStartInfo("sh", "-c ""while :; do /bin/true; done""") With {.UseShellExecute = False})
                              Try
                                  For i As Integer = 1 To 3
                                      CallPrivate(s, "LinkLabel22_LinkClicked", s.LinkLabel22, Click(s.LinkLabel22))
                                      Assert.Equal(1, s.lstProc.Items.Cast(Of String)().Count(Function(item) item = "[Processes]"))
                                  Next
                              Finally
                                  ' The loop is killed in Finally so it never outlives a failed
                                  ' assertion.
                                  churn.Kill()
                              End Try
                              CallPrivate(s, "LinkLabel21_LinkClicked", s.LinkLabel21, Click(s.LinkLabel21))
                              Assert.True(s.GroupBox1.Visible And Not s.GroupBox8.Visible)
                          End Sub)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub ColoursAreChosenStoredAndShownOnTheDisplay()
        Reset()
        ' The colours are stored after Reset's LoadSettings and nothing reloads them. The checks
        ' show these stored values still reach the settings labels and the display.
        SaveSetting("DNSysinfo", "Options", "DNCol5-1", Color.Orange.ToArgb())
        SaveSetting("DNSysinfo", "Options", "DNCol8-1", Color.Lime.ToArgb())
        ' LCD mode puts the dot-matrix label on the display, whose OnColor takes the second stored
        ' colour.
        DNLCDMode = True
        Dim f As Form1 = StartDisplay()
        Try
            InSettings(f, Sub(s)
                              Assert.Equal(Color.Lime.ToArgb(), s.Label74.BackColor.ToArgb())
                              Assert.Equal(Color.Orange.ToArgb(), s.Label51.BackColor.ToArgb())
                              CallPrivate(s, "LinkLabel8_LinkClicked", s.LinkLabel8, Click(s.LinkLabel8))
                              Assert.True(s.GroupBox7.Visible And s.ClientRectangle.Contains(s.GroupBox7.Location) And s.GroupBox7.Right <= s.ClientSize.Width)
                              ' Choosing the user-defined palette makes the bar gradient take the
                              ' first stored colour.
                              s.ComboBox1.SelectedItem = "User Def 1"
                              ' The bar background through the colour dialog, answered with OK.
                              WhenOpen(Of Form)(Sub(d)
                                                    ' The handler matches any other open form that has
                                                    ' an OK button, meaning the colour dialog. It sets
                                                    ' the dialog's colour before pressing OK, so the
                                                    ' program reads Navy back as the choice.
                                                    s.ColorDialog1.Color = Color.Navy
                                                    d.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                                End Sub, Function(d) d IsNot s AndAlso d.Controls.OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "OK"))
                              ' The link shows the colour dialog modally. The WhenOpen timer
                              ' answers it from inside that dialog's own loop.
                              CallPrivate(s, "LinkLabel7_LinkClicked_1", s.LinkLabel7, Click(s.LinkLabel7))
                              Pump(1)
                          End Sub)
            Assert.Equal(Color.Lime.ToArgb(), f.LbDotMatrix1.OnColor.ToArgb())
            Assert.Equal(Color.Orange.ToArgb(), f.PB1.Gradient_Fill_1.ToArgb())
            ' The chosen background is both stored and applied to the display bar, and both are
            ' compared with DNBarsColor.
            Assert.Equal(CStr(DNBarsColor), Setting("DNBarsColor"))
            Assert.Equal(DNBarsColor, f.PB1.BackColor.ToArgb())
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub ResetsAskAndOnNoChangeNothing()
        Reset()
        SaveSetting("DNSysinfo", "Options", "DNCol5-1", Color.Orange.ToArgb())
        SaveSetting("DNSysinfo", "Options", "DNShowPerc1", False)
        Dim f As Form1 = StartDisplay()
        Try
            Dim titles As New List(Of String)
            ' Each link hides the settings, which ends their ShowDialog, then asks; No shows them again.
            For Each name As String In {"LinkLabel6", "LinkLabel39"}
                Dim opened As List(Of Form2) = WhenOpen(Of Form2)(Sub(s)
                                                                       Pump(0.3)
                                                                       ' The message-box handler is queued before the link
                                                                       ' that asks. It answers No and records the box's
                                                                       ' title.
                                                                       AnswerMessageBox("No", titles)
                                                                       ' Find searches nested controls because the link
                                                                       ' sits inside a group.
                                                                       Dim link As LinkLabel = CType(s.Controls.Find(name, True)(0), LinkLabel)
                                                                       CallPrivate(s, name & "_LinkClicked", link, Click(link))
                                                                   End Sub, Function(s) Not InitializingDN)
                f.MenuItem3.PerformClick()
                Dim back As Form2 = opened.Single()
                ' titles accumulates across both rounds, so it holds 1 title after the first link
                ' and 2 after the second. The window must also be visible again with ResetAsk
                ' cleared.
                Assert.True(Pump(5, Function() titles.Count = If(name = "LinkLabel6", 1, 2) AndAlso back.Visible AndAlso Not ResetAsk))
                Pump(1.5)
                Assert.True(back.Visible And Screen.PrimaryScreen.Bounds.Contains(back.Bounds), "the settings window is not back on screen")
                Dim clock As String = back.Label12.Text
                ' After the window comes back, its status clock must be ticking again.
                Assert.True(Pump(2, Function() back.Label12.Text <> clock), "the settings' status stopped")
                back.Close()
                ' Closed after No, the settings leave auto-hide and the alerts free again.
                Assert.False(DNForm2Visible)
            Next
            Assert.Equal({"QUANEDEX Sys Info - Reset Settings", "QUANEDEX Sys Info - Reset Defined Colors"}, titles)
            ' After No, the stored colour and option are unchanged.
            Assert.Equal(CStr(Color.Orange.ToArgb()), Setting("DNCol5-1"))
            Assert.Equal("False", Setting("DNShowPerc1"))
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub ResetsOnYesRestartWithTheDefaults()
        ' Yes restarts the program and ends the process, so each scenario runs in its own child
        ' process and home folder.
        For Each scenario As String In {"reset", "reset-colors"}
            Dim home As String = IO.Path.Combine(Work, scenario)
            ' Child sets TMPDIR to the home folder, so the pid file is written there.
            Dim pidFile As String = IO.Path.Combine(home, "QUANEDEX Sys Info." & Environment.UserName & ".pid")
            Dim p As Process = Child(scenario, home)
            Try
                ' The wait for the pid file covers the first copy's start.
                Assert.True(Pump(20, Function() IO.File.Exists(pidFile)))
                Dim first As String = IO.File.ReadAllText(pidFile)
                ' The scenario answers Yes, so the first copy must end within 30 s.
                Assert.True(p.WaitForExit(30000), scenario & " did not end the program")
                ' The new copy writes its pid on its start.
                Assert.True(Pump(20, Function() IO.File.ReadAllText(pidFile) <> first), scenario & " did not restart")
                ' After a full reset, DNShowPerc1 has no stored value while DNCol5-1 does. After a
                ' colour reset, DNShowPerc1 stays "False" and the colour key is gone.
                Assert.Equal(If(scenario = "reset", Nothing, "False"), ChildSetting(home, "DNShowPerc1"))
                Assert.Equal(If(scenario = "reset", "-23296", Nothing), ChildSetting(home, "DNCol5-1"))
            Finally
                Try
                    ' Whichever copy the pid file names last is killed. Errors are ignored because
                    ' it may already have ended.
                    Process.GetProcessById(CInt(IO.File.ReadAllText(pidFile))).Kill()
                Catch
                End Try
            End Try
        Next
    End Sub

    <Fact>
    Public Sub InfoLinksShowTheirHelpAndRunAtStartupWritesTheRunEntry()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            Dim titles As New List(Of String)
            InSettings(f, Sub(s)
                              ' One message-box handler is queued before each info link. Each
                              ' records the box's title and presses OK.
                              AnswerMessageBox("OK", titles)
                              CallPrivate(s, "LinkLabel13_LinkClicked", s.LinkLabel13, Click(s.LinkLabel13))
                              AnswerMessageBox("OK", titles)
                              CallPrivate(s, "LinkLabel48_LinkClicked", s.LinkLabel48, Click(s.LinkLabel48))
                              ' Checking the box must create the Run entry in the current user's
                              ' registry, and unchecking must remove it.
                              s.CheckBox1.Checked = True
                              Assert.NotNull(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("QUANEDEX Sys Info"))
                              s.CheckBox1.Checked = False
                              Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("QUANEDEX Sys Info"))
                          End Sub)
            ' The titles come in the same order as the links were clicked.
            Assert.Equal({"Main Settings - Info", "Advanced Colors Mode - Info"}, titles)
        Finally
            Finish(f)
        End Try
    End Sub

End Class
