' Event handlers on Form2's options panel copy each control's new state into shared program-wide
' settings variables. Most of them persist the value with SaveSetting under the DNSysinfo/Options
' registry section only while DNSaveSettings is True. Most handlers first move focus to TextBox1
' and return early while InitializingDN is True, so values pushed into controls during that phase
' leave both the variables and the stored settings untouched. ChckUpdt compares the running
' ProductVersion with a version string from its caller and paints Label32 with the result. The
' log-file chooser and CheckBox7 share the Recording, RecChanged and PreRecChanged flags, and the
' paired CPU and RAM alert spin boxes push each other so that a high threshold stays above its low
' one.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the update status in Label32. An empty SourceVal gives "NA". A higher available version
    ''' gives "New Version Available" and shows LinkLabel20. Anything else gives "Up-to-date".
    ''' </summary>
    Public Function ChckUpdt(ByVal SourceWeb As Boolean, ByVal SourceVal As String) As Boolean
        If SourceVal <> "" Then
            Dim CurrentVersion(), AvalaibleVersion() As String
            Dim CurrentNumber, AvalaibleNumber As Double

            Dim T As Integer

            CurrentVersion = Split(System.Windows.Forms.Application.ProductVersion, ".")
            AvalaibleVersion = Split(SourceVal, ".")

            ' Part by part from the left until two parts differ; a missing part counts as 0, so
            ' 2.0.10 is higher than 2.0.9 and 2.1 higher than 2.0.0.0. Val stops at the first
            ' character that cannot be part of a number, so "12b3" counts as 12, and an empty
            ' string counts as 0.
            For T = 0 To Math.Max(UBound(CurrentVersion), UBound(AvalaibleVersion))
                CurrentNumber = If(T > UBound(CurrentVersion), 0, Val(Trim(CurrentVersion(T))))
                AvalaibleNumber = If(T > UBound(AvalaibleVersion), 0, Val(Trim(AvalaibleVersion(T))))
                ' Leaving the loop here keeps the first differing pair in the two variables; if
                ' every part matches, they hold the last pair, which is equal and so counts as up
                ' to date.
                If CurrentNumber <> AvalaibleNumber Then Exit For
            Next

            ' Worked example: current 2.0.9 against available 2.0.10 gives 2=2 and 0=0, then 9
            ' against 10 at T=2, so this branch runs and the new-version state is shown.
            If CurrentNumber < AvalaibleNumber Then
                Me.Label32.BackColor = Color.Firebrick
                Me.Label32.ForeColor = Color.Gold
                Me.Label32.Text = "New Version Available"
                NewVersion = True

                ' Unlike most settings in this form, the NewVersion flag is written whether or not
                ' DNSaveSettings is True.
                SaveSetting("DNSysinfo", "Options", "NewVersion", True)

                ' LinkLabel20 is only made visible here; this method never hides it again when a
                ' later check finds the program up to date.
                Me.LinkLabel20.Visible = True

            ElseIf CurrentNumber >= AvalaibleNumber Then
                Me.Label32.BackColor = Color.SteelBlue
                Me.Label32.ForeColor = Color.Gold
                Me.Label32.Text = "Up-to-date"
            End If
        Else
            ' The grey "NA" state is shown when the caller passes an empty version string, with no
            ' comparison attempted.
            Me.Label32.BackColor = Color.DimGray
            Me.Label32.ForeColor = Color.DeepSkyBlue
            Me.Label32.Text = "NA"
        End If
    End Function

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        DNSmmothHide = True
        ' SaveSetting stores the Boolean as its string form, so the value is read back as text
        ' unless it is converted on load.
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNSmmothHide", DNSmmothHide)
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        DNSmmothHide = False
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNSmmothHide", DNSmmothHide)
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Me.TextBox1.Focus()

        If InitializingDN = True Then Exit Sub

        ' The mode is read from the link's own caption, so the two captions double as the state
        ' flag; a caption other than these two leaves both group boxes as they are.
        If LinkLabel8.Text = "Extended Colors Mode" Then
            Me.GroupBox7.Visible = True
            Me.GroupBox5.Visible = False
            Me.LinkLabel8.Text = "Standard Colors Mode"
            Me.ToolTip1.SetToolTip(Me.LinkLabel8, "Return to standard color mode settings...")
        ElseIf LinkLabel8.Text = "Standard Colors Mode" Then
            Me.GroupBox5.Visible = True
            Me.GroupBox7.Visible = False
            Me.LinkLabel8.Text = "Extended Colors Mode"
            Me.ToolTip1.SetToolTip(Me.LinkLabel8, "Switch to extended color mode settings...")
        End If

    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Me.TextBox1.Focus()
        ' While a recording is running, the log target cannot be changed, so the file that is open
        ' stays the one named in DNAppendToLogFullName.
        If Recording = True Then Exit Sub

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DNAppendToLogFullName = SaveFileDialog1.FileName
            ' GetParent takes the directory part of the chosen file name, so a file chosen as
            ' C:\Logs\a.txt stores C:\Logs as DNAppendToLogPath.
            Dim directory As System.IO.DirectoryInfo = System.IO.Directory.GetParent(DNAppendToLogFullName)
            DNAppendToLogPath = directory.FullName
            Me.ToolTip1.SetToolTip(Me.LinkLabel9, "Log file: " & DNAppendToLogFullName)
            If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAppendToLogPath", DNAppendToLogPath)
            If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAppendToLogFullName", DNAppendToLogFullName)
            ' CheckBox7 stays enabled only while a log file name is known, so logging cannot be
            ' switched on without a target.
            Me.CheckBox7.Enabled = True
        Else
            ' On Cancel, the tooltip and CheckBox7 are brought back in line with whatever file
            ' name was already stored.
            If DNAppendToLogFullName <> "" Then
                Me.ToolTip1.SetToolTip(Me.LinkLabel9, "Log file: " & DNAppendToLogFullName)
                Me.CheckBox7.Enabled = True
            Else
                Me.ToolTip1.SetToolTip(Me.LinkLabel9, "Specify a path and a save to file name...")
                Me.CheckBox7.Enabled = False
            End If
            If Recording = True Then RecChanged = True
        End If
    End Sub

    Private Sub DomainUpDown4_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomainUpDown4.SelectedItemChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' SelectedItem is the chosen list entry as an Object and is assigned to DNHideSpeed as it
        ' is.
        DNHideSpeed = DomainUpDown4.SelectedItem
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNHideSpeed", DNHideSpeed)
    End Sub

    Private Sub LinkLabel7_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Me.TextBox1.Focus()
        ' Colors travel as ARGB integers: FromArgb loads the stored value as the dialog's start
        ' color, and ToArgb turns the pick back into an integer for the variable and the registry.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(DNBarsColor)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            PB1bis.BackColor = ColorDialog1.Color
            PB2bis.BackColor = ColorDialog1.Color
            PB3bis.BackColor = ColorDialog1.Color

            DNBarsColor = ColorDialog1.Color.ToArgb()

            ' Color choices are saved even when DNSaveSettings is False.
            SaveSetting("DNSysinfo", "Options", "DNBarsColor", ColorDialog1.Color.ToArgb())

        End If
    End Sub

    Private Sub LinkLabel5_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Me.TextBox1.Focus()
        ' Same ARGB round trip as the bar color, but this one is applied to the text color of the
        ' three bars.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(DNBarsFontColor)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PB1bis.ForeColor = ColorDialog1.Color
            PB2bis.ForeColor = ColorDialog1.Color
            PB3bis.ForeColor = ColorDialog1.Color

            DNBarsFontColor = ColorDialog1.Color.ToArgb()

            SaveSetting("DNSysinfo", "Options", "DNBarsFontColor", ColorDialog1.Color.ToArgb())

        End If
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Me.TextBox1.Focus()
        ColorDialog1.Color = System.Drawing.Color.FromArgb(DNBackground)
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Label19 serves as the preview swatch for the background color.
            Me.Label19.BackColor = ColorDialog1.Color

            DNBackground = ColorDialog1.Color.ToArgb()

            SaveSetting("DNSysinfo", "Options", "DNBackground", ColorDialog1.Color.ToArgb())
        End If
    End Sub


    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub

        If CheckBox3.Checked = True Then
            DNShowPerc1 = True
            PB1bis.Show_Percent = True
        ElseIf CheckBox3.Checked = False Then
            DNShowPerc1 = False
            PB1bis.Show_Percent = False
        End If
        ' Increment is called with zero after Show_Percent changes, so the bar's value stays the
        ' same.
        PB1bis.Increment(0)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNShowPerc1", DNShowPerc1)
    End Sub

    Private Sub CheckBox4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox4.Checked = True Then
            DNShowPerc2 = True
            PB2bis.Show_Percent = True
        ElseIf CheckBox4.Checked = False Then
            DNShowPerc2 = False
            PB2bis.Show_Percent = False
        End If
        PB2bis.Increment(0)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNShowPerc2", DNShowPerc2)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub

        If CheckBox6.Checked = True Then
            DNAutoHideLogo = True
            ' Turning auto-hide on resets DNLastTimeUsed to the current time.
            DNLastTimeUsed = Now
        ElseIf CheckBox6.Checked = False Then
            DNAutoHideLogo = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAutoHideLogo", DNAutoHideLogo)
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' Convert.ToInt32 rounds a Decimal to the nearest integer, with ties going to the even
        ' one, so 2.5 becomes 2 and 3.5 becomes 4.
        DNDelayAutoHideLogo = Convert.ToInt32(NumericUpDown2.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNDelayAutoHideLogo", DNDelayAutoHideLogo)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub

        DNDelayRefresh = NumericUpDown1.Value
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNDelayRefresh", DNDelayRefresh)
    End Sub


    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged

        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox7.Checked = True Then
            DNAppendToLog = True
            ' PreRecChanged is set when logging is switched off mid-recording; re-enabling logging
            ' turns it into RecChanged.
            If PreRecChanged = True Then
                PreRecChanged = False
                RecChanged = True
            End If
        ElseIf CheckBox7.Checked = False Then
            DNAppendToLog = False
            If Recording = True Then
                ' On Error Resume Next keeps a failure in FileClose from stopping the handler, so
                ' DNAppendToLog is still saved.
                On Error Resume Next
                Recording = False
                ' FileClose with no arguments closes every file opened through the Visual Basic
                ' FileOpen functions, not only the log file.
                FileClose()
                PreRecChanged = True
            End If
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAppendToLog", DNAppendToLog)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.TextBox1.Focus()
        ' This form stays hidden while the modal Form4 is open; ShowDialog blocks until Form4
        ' closes, and then this form is shown again.
        Me.Visible = False
        Dim AboutForm As New Form4
        AboutForm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        ' PictureBox3 and PictureBox2 hold the hover and normal images, and they are swapped into
        ' PictureBox1 on enter and on leave.
        PictureBox1.Image = PictureBox3.Image


    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = PictureBox2.Image
    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        Me.TextBox1.Focus()
        ' The integer selects which info text AffMessInfo shows; the captions here pass 1 to 6, 8
        ' and 9.
        Call AffMessInfo("Main Settings - Info", 1)
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Display Settings (Part 1) - Info", 2)
    End Sub

    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Display Settings (Part 2) - Info", 3)
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Display Settings (Part 3) - Info", 4)
    End Sub

    Private Sub LinkLabel15_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel15.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Advanced Options - Info", 5)
    End Sub

    Private Sub LinkLabel16_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel16.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Status - Info", 6)
    End Sub

    Private Sub LinkLabel38_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel38.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Advanced Colors Mode - Info", 8)
    End Sub

    Private Sub LinkLabel40_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel40.LinkClicked
        Me.TextBox1.Focus()
        Call AffMessInfo("Standard Colors Mode - Info", 9)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' Open Visual Basic file handles are closed before End stops the whole process; Button1
        ' below only closes this form.
        FileClose()
        Me.Visible = False
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TextBox1.Focus()
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox1.Checked = True Then
            DNRunAtStar = True
        ElseIf CheckBox1.Checked = False Then
            DNRunAtStar = False
        End If

        ' Run-at-startup is saved whatever DNSaveSettings says, and AddVZToReg is called only
        ' after both the variable and the stored value hold the new state.
        SaveSetting("DNSysinfo", "Options", "DNRunAtStar", DNRunAtStar)
        AddVZToReg()

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox2.Checked = True Then
            DNSaveSettings = True
        ElseIf CheckBox2.Checked = False Then
            DNSaveSettings = False
        End If

        ' This flag is always written, because it decides whether the other handlers write theirs.
        SaveSetting("DNSysinfo", "Options", "DNSaveSettings", DNSaveSettings)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.TextBox1.Focus()
        ' CountMailMessage is reset to zero each time before the contact form opens.
        CountMailMessage = 0
        Me.Visible = False
        Dim ContactForm As New Form3
        ContactForm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Me.TextBox1.Focus()
        On Error Resume Next
        ' The target comes from the link's LinkData; a failure to start it, or a LinkData of
        ' Nothing, is swallowed by On Error Resume Next.
        Process.Start(e.Link.LinkData.ToString)
    End Sub

    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        Me.TextBox1.Focus()
        On Error Resume Next
        Dim s As String = "http://software.example/paypal/"
        Process.Start(s)
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub

        If CheckBox13.Checked = True Then
            DNUpdateAuto = True
        ElseIf CheckBox13.Checked = False Then
            DNUpdateAuto = False
        End If

        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNUpdateAuto", DNUpdateAuto)
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If InitializingDN = True Then Exit Sub

        If CheckBox14.Checked = True Then
            DNUpdateAlert = True
        ElseIf CheckBox14.Checked = False Then
            DNUpdateAlert = False
        End If

        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNUpdateAlert", DNUpdateAlert)
    End Sub


    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If InitializingDN = True Then Exit Sub

        ' The picker's Text is stored rather than its Value, so the saved time follows the
        ' picker's display format.
        DNUpdateTime = DateTimePicker1.Text
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNUpdateTime", DateTimePicker1.Text)

    End Sub

    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click

    End Sub

    Private Sub LinkLabel17_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel17.LinkClicked
        Me.TextBox1.Focus()
        Me.Visible = False
        Dim CountersForm As New Form7
        CountersForm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown8.ValueChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' Same rounding as DNDelayAutoHideLogo: a Decimal ending in .5 rounds to the even integer.
        DNDureeMess = Convert.ToInt32(NumericUpDown8.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNDureeMess", DNDureeMess)
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox15.Checked = True Then
            DNFormShowStat = True
        ElseIf CheckBox15.Checked = False Then
            DNFormShowStat = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNFormShowStat", DNFormShowStat)
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox16.Checked = True Then
            ' ResetAsk is True only while DNForm1Visible is assigned, and DoEvents then lets
            ' pending window messages run before the setting is saved.
            ResetAsk = True
            DNForm1Visible = True
            ResetAsk = False
            Windows.Forms.Application.DoEvents()
        ElseIf CheckBox16.Checked = False Then
            DNForm1Visible = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNForm1Visible", DNForm1Visible)
    End Sub


    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox17.Checked = True Then
            DNAutoAlertIfHidden = True
        ElseIf CheckBox17.Checked = False Then
            DNAutoAlertIfHidden = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAutoAlertIfHidden", DNAutoAlertIfHidden)
    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        Me.TextBox1.Focus()
        ' If the pushed value falls outside the other spin box's Minimum or Maximum, setting Value
        ' raises an exception, and this jumps to No so the handler just ends.
        On Error GoTo No
        If InitializingDN = True Then Exit Sub
        DNAlCpuHigh = Convert.ToInt32(NumericUpDown3.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlCpuHigh", DNAlCpuHigh)
        ' Keeps the CPU high threshold above the low one: high set to 50 while low is 60 pushes
        ' low to 49. The NumericUpDown5 handler that this fires sees 49 < 50 and changes nothing
        ' more.
        If NumericUpDown3.Value <= NumericUpDown5.Value Then NumericUpDown5.Value = NumericUpDown3.Value - 1
No:
    End Sub

    Private Sub NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged
        Me.TextBox1.Focus()
        On Error GoTo No
        If InitializingDN = True Then Exit Sub
        DNAlRamHigh = Convert.ToInt32(NumericUpDown4.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlRamHigh", DNAlRamHigh)
        ' Same rule for RAM: NumericUpDown6 is pushed to one below the new high value whenever it
        ' is not already below it.
        If NumericUpDown4.Value <= NumericUpDown6.Value Then NumericUpDown6.Value = NumericUpDown4.Value - 1
No:
    End Sub

    Private Sub NumericUpDown7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown7.ValueChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        DNAlActiveTime = Convert.ToInt32(NumericUpDown7.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlActiveTime", DNAlActiveTime)
    End Sub

    Private Sub NumericUpDown5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown5.ValueChanged
        Me.TextBox1.Focus()
        On Error GoTo No
        If InitializingDN = True Then Exit Sub
        DNAlCpuLow = Convert.ToInt32(NumericUpDown5.Value)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlCpuLow", DNAlCpuLow)
        ' Mirror of the CPU-high rule: setting low to 70 while high is 70 raises high to 71, and
        ' NumericUpDown3's own check then sees 71 > 70 and stops.
        If NumericUpDown5.Value >= NumericUpDown3.Value Then NumericUpDown3.Value = NumericUpDown5.Value + 1
No:
    End Sub

    Private Sub DomainUpDown5_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomainUpDown5.SelectedItemChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' Any text other than "And" or "Or" leaves DNAlHighConditionAnd unchanged, but the current
        ' value is still saved.
        If DomainUpDown5.Text = "And" Then
            DNAlHighConditionAnd = True
        ElseIf DomainUpDown5.Text = "Or" Then
            DNAlHighConditionAnd = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlHighConditionAnd", DNAlHighConditionAnd)
    End Sub

    Private Sub DomainUpDown6_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomainUpDown6.SelectedItemChanged
        Me.TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        ' Same mapping as the high-condition box: "And" gives True, "Or" gives False, and anything
        ' else keeps the old value.
        If DomainUpDown6.Text = "And" Then
            DNAlLowConditionAnd = True
        ElseIf DomainUpDown6.Text = "Or" Then
            DNAlLowConditionAnd = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlLowConditionAnd", DNAlLowConditionAnd)
    End Sub

End Class
