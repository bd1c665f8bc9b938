' Event handlers for Form2 copy option controls (numeric boxes, check boxes, radio buttons, combo
' boxes and a domain up-down) into shared fields and, when DNSaveSettings is True, write each one
' under the DNSysinfo/Options registry key with SaveSetting. Every handler except the link and
' timer ones returns early while InitializingDN is True, so values placed in controls during setup
' are not written back. LinkLabel21 switches the form between the settings panels and an extended
' status panel, and XtendStatusVisible records which one is shown. Entering extended mode, or
' clicking LinkLabel22, clears lstProc and refills it through AffBios. AffBios gathers data from
' SystemInformation, WMI queries and the process list, adding one line per item.
#Region " Imports "

Imports System.IO
Imports Microsoft
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Management


#End Region

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region " NumberFrequencyControl "

    ''' <summary>
    ''' Stores the low threshold and keeps it strictly below NumericUpDown4. For example, raising
    ''' this box to 80 while NumericUpDown4 holds 75 sets NumericUpDown4 to 81.
    ''' </summary>
    Private Sub NumericUpDown6_ValueChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles NumericUpDown6.ValueChanged
        TextBox1.Focus()
        ' The error handler is set before the InitializingDN check and jumps to the label at the
        ' end of the sub. If low + 1 is above NumericUpDown4.Maximum, the assignment throws and
        ' the sub ends there, but DNAlRamLow has already been stored and saved.
        On Error GoTo NumericUpDown6_err
        If InitializingDN Then Exit Sub
        DNAlRamLow = CInt(NumericUpDown6.Value)
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNAlRamLow", DNAlRamLow)
        ' Equal values also count, because the other box must end up higher than this one.
        If NumericUpDown6.Value >= NumericUpDown4.Value Then
            NumericUpDown4.Value = NumericUpDown6.Value + 1
        End If
NumericUpDown6_err:
    End Sub

#End Region

#Region " DNB_Alarms "

#Region " DN_Go_To_Icon "

#Region " PingReg "

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' Focus goes to TextBox1 before the InitializingDN check, so it moves even during setup.
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' The If/ElseIf pair copies Checked into DNAlActiveHigh. SaveSetting stores the Boolean as
        ' its string form.
        If CheckBox9.Checked = True Then
            DNAlActiveHigh = True
        ElseIf CheckBox9.Checked = False Then
            DNAlActiveHigh = False
        End If
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNAlActiveHigh", DNAlActiveHigh)
    End Sub

#End Region

#Region " PingIp "

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' Mirrors CheckBox9, but for DNAlActiveLow.
        If CheckBox10.Checked = True Then
            DNAlActiveLow = True
        ElseIf CheckBox10.Checked = False Then
            DNAlActiveLow = False
        End If
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNAlActiveLow", DNAlActiveLow)
    End Sub

#End Region

#Region " SrvWD_Tout "

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' Mirrors CheckBox9, but for DNAlTimeCount.
        If CheckBox11.Checked = True Then
            DNAlTimeCount = True
        ElseIf CheckBox11.Checked = False Then
            DNAlTimeCount = False
        End If
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNAlTimeCount", DNAlTimeCount)
    End Sub

#End Region

#End Region

#End Region

#Region " LinkLabel18_LinkClicked "

    Private Sub LinkLabel18_LinkClicked(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel18.LinkClicked
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' Any failure to start the console, such as perfmon.msc not being found, jumps to the
        ' label and is ignored.
        On Error GoTo LinkLabel18_LinkClicked_err
        Dim startInfo As New ProcessStartInfo("perfmon.msc", "/s")
        startInfo.WindowStyle = ProcessWindowStyle.Maximized
        Process.Start(startInfo)
LinkLabel18_LinkClicked_err:
    End Sub

#End Region

#Region " LinkLabel19_LinkClicked "

    Private Sub LinkLabel19_LinkClicked(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel19.LinkClicked
        TextBox1.Focus()
        ' AffMessInfo receives a title and the index 7, which select what it shows.
        AffMessInfo("System Tray Icon - Info", 7)
    End Sub

#End Region

#Region " Timer1_Tick "

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

#End Region

#Region " LinkLabel20_LinkClicked "

    Private Sub LinkLabel20_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel20.LinkClicked
        TextBox1.Focus()
        ' With Resume Next, the form still closes if the browser fails to launch.
        On Error Resume Next
        Dim strUri As String = "http://vendor-site.example/"
        ' A URL string passed to Process.Start opens in the default browser through the shell.
        Process.Start(strUri)
        Me.Close()
    End Sub

#End Region

#Region " LinkLabel21_Click "

    Private Sub LinkLabel21_LinkClicked(ByVal sender As System.Object, _
                                       ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' Flips the view: True means the extended panel is up and the click returns to settings,
        ' False means the settings are up and the click opens the extended panel.
        If XtendStatusVisible = True Then
            'DEFINE AND ENABLE SETTINGS ZONE
            lblrfrsh.Visible = False
            LinkLabel21.Text = "Extended Status Mode"
            Label4.BackColor = System.Drawing.Color.Chocolate
            Label4.ForeColor = System.Drawing.Color.Khaki
            Label4.Text = "Main Settings"
            GroupBox8.Visible = False
            Label5.Visible = True
            GroupBox1.Visible = True
            GroupBox2.Visible = True
            ' DoEvents lets the panel swap repaint before the handler continues.
            Application.DoEvents()
            XtendStatusVisible = False
            ToolTip1.SetToolTip(LinkLabel21, "Switch to extended Status mode...")
            If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "XtendStatusVisible", XtendStatusVisible)
        ElseIf XtendStatusVisible = False Then
            'DEFINE AND DISABLE SETTINGS ZONE
            lstProc.Items.Clear()
            lstProc.Visible = False
            TreeView2.Visible = False
            lblrfrsh.Visible = True
            LinkLabel21.Text = "Standard Status Mode"
            Label4.BackColor = System.Drawing.Color.SteelBlue
            Label4.ForeColor = System.Drawing.Color.PowderBlue
            Label4.Text = "Extended Status Display"
            GroupBox1.Visible = False
            Label5.Visible = False
            GroupBox2.Visible = False
            GroupBox8.Visible = True
            Application.DoEvents()
            XtendStatusVisible = True
            ToolTip1.SetToolTip(LinkLabel21, "Return to Standard Status mode...")
            ' The new mode is saved before any data is gathered, so it is stored even if cpuinfo
            ' or AffBios throws.
            If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "XtendStatusVisible", XtendStatusVisible)
            'SysInfo Start => AFFICHE
            cpuinfo()
            AffBios()
            Application.DoEvents()
            lblrfrsh.Visible = False
            TreeView2.Visible = True
            lstProc.Visible = True
        End If
        Exit Sub
    End Sub

#End Region

#Region " AffBios Affichage des infos sys "

    ''' <summary>
    ''' Appends sections to lstProc, each a bracketed header with blank lines around it, in this
    ''' order: network, display, mouse, processor, drives, shares, optical drives, disks and
    ''' processes. It never clears the list, so callers clear it first. Nothing here catches WMI or
    ''' conversion errors; only the process-name read is guarded.
    ''' </summary>
    Sub AffBios()

        'Create new instance of DriveInfo Class
        Dim cDi As New DriveInfo.CDriveInfo

        ' FIRST THINGS Cursor 
        Cursor.Current = Cursors.WaitCursor

        ' DEFINE LISTBOX
        lstProc.Items.Add("[Network and Domain]")
        lstProc.Items.Add("")
        lstProc.Items.Add("Computer Name: " & SystemInformation.ComputerName)
        lstProc.Items.Add("Connected to a Network: " & SystemInformation.Network)
        lstProc.Items.Add("User Domain: " & SystemInformation.UserDomainName)
        lstProc.Items.Add("Security Present: " & SystemInformation.Secure)
        lstProc.Items.Add("")
        lstProc.Items.Add("[Displays and Screen]")
        lstProc.Items.Add("")
        ' Sizes are in pixels. WorkingArea is the primary screen minus taskbars and docked bars.
        lstProc.Items.Add("Resolution: " & CStr(SystemInformation.PrimaryMonitorSize.Width) & " x " & CStr(SystemInformation.PrimaryMonitorSize.Height))
        lstProc.Items.Add("Working Area: " & CStr(SystemInformation.WorkingArea.Width) & " x " & CStr(SystemInformation.WorkingArea.Height))
        lstProc.Items.Add("Number of Display Monitors: " & CStr(System.Windows.Forms.SystemInformation.MonitorCount))
        lstProc.Items.Add("")
        lstProc.Items.Add("[Misc]")
        lstProc.Items.Add("")
        lstProc.Items.Add("Mouse Present: " & SystemInformation.MousePresent)
        lstProc.Items.Add("Mouse Wheel Present: " & SystemInformation.MouseWheelPresent)
        lstProc.Items.Add("Scroll Lines with Wheel: " & SystemInformation.MouseWheelScrollLines)
        lstProc.Items.Add("OS Supports Mouse Wheel: " & SystemInformation.NativeMouseWheelSupport)
        lstProc.Items.Add("")
        lstProc.Items.Add("[Processor]")
        lstProc.Items.Add("")
        ' Processor Speed
        Dim processorQuery As New System.Management.ManagementObjectSearcher("Select Family,caption,MaxClockSpeed,L2CacheSize,L2CacheSpeed, CurrentVoltage from Win32_processor")
        Dim processors As System.Management.ManagementObjectCollection = processorQuery.Get()
        Dim processorType As String
        Dim clock As String
        Dim CachSpe As String
        Dim CacheSi As String
        Dim proVol As String
        ' Each pass overwrites the five strings, so the lines below show the processor enumerated
        ' last.
        For Each processor As System.Management.ManagementObject In processors
            processorType = processor("caption").ToString
            ' MaxClockSpeed is a WMI uint32 in MHz and L2CacheSize is in kilobytes. CurrentVoltage
            ' is a uint16 and is shown as its raw number.
            clock = CType(processor("MaxClockSpeed"), UInt32).ToString & " MHz"
            CachSpe = CType(processor("L2CacheSpeed"), UInt32).ToString
            CacheSi = CType(processor("L2CacheSize"), UInt32).ToString & " Kb"
            proVol = CType(processor("CurrentVoltage"), UInt16).ToString
        Next
        lstProc.Items.Add("Processor Type : " & processorType)
        lstProc.Items.Add("Processor Clock : " & clock)
        lstProc.Items.Add("Processor Cache Size L2: " & CacheSi)
        lstProc.Items.Add("Processor Cache Speed L2: " & CachSpe)
        lstProc.Items.Add("Processor Voltage : " & proVol)
        lstProc.Items.Add("")
        lstProc.Items.Add("[Drives]")
        lstProc.Items.Add("")
        'List All drives
        Dim cDrv As DriveInfo.CDrive
        For Each cDrv In cDi.Drives
            lstProc.Items.Add(cDrv.DriveLetter)
            ' The expression reads as (DriveType.ToString = "0") = False. A drive type whose text
            ' is "0" gets the "Unknown" line below, and any other gets its type text.
            If cDrv.DriveType.ToString = "0" = False Then lstProc.Items.Add("Drive Type: " & cDrv.DriveType.ToString)
            If cDrv.DriveType.ToString = "0" = True Then lstProc.Items.Add("Drive Type: " & "Unknown (Drive not present)")
            lstProc.Items.Add("File System: " & cDrv.FileSystem)
            lstProc.Items.Add("Drive Label: " & cDrv.Label)
            lstProc.Items.Add("Total Space: " & cDrv.TotalSpace.Text)
            lstProc.Items.Add("Free Space: " & cDrv.FreeSpace.Text)
            lstProc.Items.Add("Serial Number: " & cDrv.SerialNumber)
            lstProc.Items.Add("")
        Next cDrv    'Loop
        lstProc.Items.Add("[Shared Folders]")
        lstProc.Items.Add("")
        ' Lists only each share's name, one line per Win32_Share instance.
        Dim shareQuery As New System.Management.ManagementObjectSearcher("Select Name FROM Win32_Share")
        Dim shares As System.Management.ManagementObjectCollection = shareQuery.Get()
        For Each share As System.Management.ManagementObject In shares
            lstProc.Items.Add("Share = " & share("Name").ToString)
        Next
        lstProc.Items.Add("")
        lstProc.Items.Add("[CD/DVD-Rom]")
        lstProc.Items.Add("")
        'CD-Drive Info Gathering
        Dim cdromQuery As New System.Management.ManagementObjectSearcher("Select Name,Status,MediaLoaded,MaxMediaSize,Capabilities,MaximumComponentLength,NeedsCleaning from Win32_CDROMDrive")
        ' Prefix shared by the capability lines for codes 2 to 12.
        Dim cdTxt As String = "Your device may support "
        Dim cdroms As System.Management.ManagementObjectCollection = cdromQuery.Get()
        For Each cdrom As System.Management.ManagementObject In cdroms
            lstProc.Items.Add("CdRom : " & cdrom("Name"))
            lstProc.Items.Add("CdRom Status : " & cdrom("Status"))
            lstProc.Items.Add("CdRom in the drive : " & cdrom("MediaLoaded"))
            lstProc.Items.Add("CdRom Component Length Max: " & CType(cdrom("MaximumComponentLength"), UInt32).ToString)
            ' Capabilities is a uint16 array. An empty array makes the loop run from 0 to -1,
            ' which adds nothing.
            Dim capabilities As Array = cdrom("Capabilities")
            Dim index As Int16
            For index = 0 To CShort(capabilities.Length - 1)
                ' Each code adds at most one line, and Continue For skips the remaining tests
                ' after a match. For example, 4 adds "Your device may support Supports Writing".
                ' Codes above 12 add nothing.
                Dim capability As UInt16 = CType(capabilities.GetValue(index), UInt16)
                If capability = 0 Then lstProc.Items.Add("Unknown") : Continue For
                If capability = 1 Then lstProc.Items.Add("Other") : Continue For
                If capability = 2 Then lstProc.Items.Add(cdTxt & "Sequential Access") : Continue For
                If capability = 3 Then lstProc.Items.Add(cdTxt & "Random Access ") : Continue For
                If capability = 4 Then lstProc.Items.Add(cdTxt & "Supports Writing") : Continue For
                If capability = 5 Then lstProc.Items.Add(cdTxt & "Encryption ") : Continue For
                If capability = 6 Then lstProc.Items.Add(cdTxt & "Compression ") : Continue For
                If capability = 7 Then lstProc.Items.Add(cdTxt & "Supports Removable Media ") : Continue For
                If capability = 8 Then lstProc.Items.Add(cdTxt & "Manual Cleaning ") : Continue For
                If capability = 9 Then lstProc.Items.Add(cdTxt & "Automatic Cleaning ") : Continue For
                If capability = 10 Then lstProc.Items.Add(cdTxt & "SMART Notification ") : Continue For
                If capability = 11 Then lstProc.Items.Add(cdTxt & "Supports Dual-sided Media ") : Continue For
                If capability = 12 Then lstProc.Items.Add(cdTxt & "Predismount Eject Not Required ") : Continue For
            Next
            lstProc.Items.Add("")
        Next
        lstProc.Items.Add("[HDD]")
        lstProc.Items.Add("")
        'Disk drive information
        Dim diskQuery As New System.Management.ManagementObjectSearcher("Select InterfaceType,BytesPerSector,Size,Partitions,Manufacturer from Win32_DiskDrive")
        Dim disks As System.Management.ManagementObjectCollection = diskQuery.Get()
        For Each disk As System.Management.ManagementObject In disks
            lstProc.Items.Add("Disk Type : " & disk("InterfaceType"))
            lstProc.Items.Add("Bytes per sector : " & CType(disk("BytesPerSector"), UInt32).ToString)
            lstProc.Items.Add("Partition(s) : " & CType(disk("Partitions"), UInt32).ToString)
            lstProc.Items.Add("Manufacturer(s) : " & disk("Manufacturer"))
            ' Size is in bytes. Dividing by 1073741824 (which fits in an Integer) gives a Double
            ' of gigabytes, and "####.##" keeps at most two decimals. For example, 500107862016
            ' bytes becomes "465.76".
            Dim sizeGB As String = Format(CType(disk("Size"), UInt64) / (1024 * 1024 * 1024), "####.##")
            lstProc.Items.Add("Size : " & sizeGB & " GB")
            lstProc.Items.Add(" ")
        Next

        'Running Processes List
        lstProc.Items.Add("[Processes]")
        lstProc.Items.Add("")
        'Total Processes Count:
        lstProc.Items.Add("Total Running Processes: " & TotProcss)
        lstProc.Items.Add("Running Processes List: ")
        lstProc.Items.Add("")
        Dim oneProcess As Process
        ' A snapshot taken once. A program with several instances appears once per instance. A name
        ' is read from the system when asked for, so a process that has ended since is left out.
        For Each oneProcess In Process.GetProcesses
            Try
                ' ProcessName can throw InvalidOperationException; catching it skips that process
                ' without stopping the loop.
                lstProc.Items.Add(oneProcess.ProcessName)
            Catch ex As InvalidOperationException
            End Try
        Next

    End Sub

#End Region

#Region " RadioButton Zone "

    ''' <summary>
    ''' The handler ignores whether RadioButton1 became checked or unchecked; any change of its
    ''' state sets DNLCDMode to True.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        DNLCDMode = True
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNLCDMode", DNLCDMode)
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' Likewise, any state change of RadioButton2 sets DNLCDMode to False.
        DNLCDMode = False
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNLCDMode", DNLCDMode)
    End Sub

#End Region

#Region " LinkLabel22_LinkClicked "

    ''' <summary>
    ''' Rebuilds the system list on demand. Unlike entering extended mode, it calls AffBios only and
    ''' not cpuinfo.
    ''' </summary>
    Private Sub LinkLabel22_LinkClicked(ByVal sender As System.Object, _
                                       ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel22.LinkClicked
        TextBox1.Focus()
        If InitializingDN Then Exit Sub

        lstProc.Items.Clear()
        lstProc.Visible = False
        lblrfrsh.Visible = True
        ' DoEvents paints the hidden list and the shown label before AffBios blocks the UI thread.
        Application.DoEvents()
        AffBios()
        Application.DoEvents()
        lblrfrsh.Visible = False
        lstProc.Visible = True
    End Sub

#End Region

#Region " Combo Zone LCD "

    ''' <summary>
    ''' Turns the chosen text into a code from 1 to 7: Blue 1, Red 2, Yellow 3, Green 4, User Def 1
    ''' to User Def 3 are 5 to 7. Any other text leaves DBPB1Color unchanged, and that value is
    ''' still saved.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If InitializingDN Then Exit Sub
        Dim s As String = ComboBox1.Text
        If s = "Blue" Then DBPB1Color = 1
        If s = "Red" Then DBPB1Color = 2
        If s = "Yellow" Then DBPB1Color = 3
        If s = "Green" Then DBPB1Color = 4
        If s = "User Def 1" Then DBPB1Color = 5
        If s = "User Def 2" Then DBPB1Color = 6
        If s = "User Def 3" Then DBPB1Color = 7
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DBPB1Color", DBPB1Color)
    End Sub

    ''' <summary>
    ''' Same mapping as ComboBox1, stored in DBPB2Color.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If InitializingDN Then Exit Sub
        Dim s As String = ComboBox2.Text
        If s = "Blue" Then DBPB2Color = 1
        If s = "Red" Then DBPB2Color = 2
        If s = "Yellow" Then DBPB2Color = 3
        If s = "Green" Then DBPB2Color = 4
        If s = "User Def 1" Then DBPB2Color = 5
        If s = "User Def 2" Then DBPB2Color = 6
        If s = "User Def 3" Then DBPB2Color = 7
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DBPB2Color", DBPB2Color)
    End Sub

    ''' <summary>
    ''' Same mapping as ComboBox1, stored in DBPB3Color.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If InitializingDN Then Exit Sub
        Dim s As String = ComboBox3.Text
        If s = "Blue" Then DBPB3Color = 1
        If s = "Red" Then DBPB3Color = 2
        If s = "Yellow" Then DBPB3Color = 3
        If s = "Green" Then DBPB3Color = 4
        If s = "User Def 1" Then DBPB3Color = 5
        If s = "User Def 2" Then DBPB3Color = 6
        If s = "User Def 3" Then DBPB3Color = 7
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DBPB3Color", DBPB3Color)
    End Sub

#End Region

#Region " Text Aff 1st Line "

    Private Sub DomainUpDown1_SelectedItemChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles DomainUpDown1.SelectedItemChanged
        TextBox1.Focus()
        If InitializingDN Then Exit Sub
        ' "G" maps to 1 and "L" maps to 2. Any other text keeps the current DBPB1ColorType, which
        ' is then saved again.
        Dim s As String = DomainUpDown1.Text
        If s = "G" Then DBPB1ColorType = 1
        If s = "L" Then DBPB1ColorType = 2
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DBPB1ColorType", DBPB1ColorType)
    End Sub

#End Region

End Class
