' Shows per-section help text, runs the two reset flows and hands keyboard focus to TextBox1
' whenever an up-down control is clicked. A reset link hides this form, saves DNForm1Visible in
' TempVis and starts Timer4 or Timer5. The tick handler then asks for confirmation through
' AskReset or AskResetColors. On Yes those routines delete stored values through the VB settings
' functions, start a fresh copy of the executable and end the process. On any other answer the
' tick handler restores visibility and clears ResetAsk and InitializingDN. The CheckedChanged
' handlers update shared option fields and persist them only when DNSaveSettings is set, and a
' link runs an update check by downloading a version file and passing its text to ChckUpdt.
Imports VB = Microsoft.VisualBasic
Imports System.IO ' Importe les espaces de nom Systeme permettant la gestion de fichiers physique
Imports System.Net ' Necessaire pour le transfert de fichiers via internet

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the help text for one settings section and shows it in an information box captioned
    ''' with ModulName. ModulID picks the section: 1 to 5 and 7 to 10 each have their own text, and
    ''' 1000 gives a fixed layout. For example, AffMessInfo("Alerts", 4) shows the min/max alert
    ''' explanation in a box titled "Alerts".
    ''' </summary>
    Public Sub AffMessInfo(ByVal ModulName As String, ByVal ModulID As Integer)
        ' Definition d'un variable texte
        Dim Message As String
        ' Initialisation de cette variable
        Message = ""
        ' Affichage d'un message
        Select Case ModulID
            ' Every case starts with "=" rather than "+=", so text never carries over from another
            ' section. Each entry is a "- Name" heading, then explanation lines, then vbCrLf +
            ' vbCrLf, which leaves a blank line before the next heading.
            Case 1
                Message = "- Run at Startup" & vbCrLf
                Message += "Launch QUANEDEX Sys Info at windows startup" & vbCrLf + vbCrLf
                Message += "- Save Settings" & vbCrLf
                Message += "Save all settings changes when enabled" & vbCrLf + vbCrLf
                Message += "- Display Tips" & vbCrLf
                Message += "Display tips balloons on controls" & vbCrLf + vbCrLf
                Message += "- Always Visible" & vbCrLf
                Message += "This option can't be disabled" & vbCrLf + vbCrLf
                Message += "- Display LED Mode and Display Bars Mode" & vbCrLf
                Message += "You can display QUANEDEX Sys Info in 2 different designs" & vbCrLf
                Message += "Try them and enjoy..." & vbCrLf + vbCrLf
            Case 2
                Message = "- Display CPU %" & vbCrLf
                Message += "Displays the CPU load in % on the main window bar" & vbCrLf + vbCrLf
                Message += "- Display Memory %" & vbCrLf
                Message += "Displays the Memory used in % value on the main window bar" & vbCrLf + vbCrLf
                Message += "- Auto Hide Logo" & vbCrLf
                Message += "Hides the main display logo after a pre-defined time" & vbCrLf
                Message += "[N] option means Normal (Normal windows resizing mode)" & vbCrLf
                Message += "[S] option means Smooth (Smooth windows resizing mode)" & vbCrLf
                Message += "[Slow++] to [Fast++] The un/hide speed used in smooth mode" & vbCrLf + vbCrLf
                Message += "- Lock Display to Current Position" & vbCrLf
                Message += "The main display can't be moved when this option is enabled" & vbCrLf + vbCrLf
            Case 3
                Message = "- Auto Hide Logo Delay (sec)" & vbCrLf
                Message += "When Auto Hide Logo option is enabled," & vbCrLf
                Message += "specifies after how long time of inactivity" & vbCrLf + vbCrLf
                Message += "- Refresh Rate (sec)" & vbCrLf
                Message += "The time between to values refreshes" & vbCrLf + vbCrLf
                Message += "- Display & Show Status" & vbCrLf
                Message += "This option allows to show/hide the main window." & vbCrLf
                Message += "Show Status allows you to display a status when mouse if on the systray icon." & vbCrLf
                Message += "The time value indicates the duration of status display." & vbCrLf + vbCrLf
                Message += "- Auto Alert only if Display is hidden" & vbCrLf
                Message += "This option allows to specify that values alerts are displayed" & vbCrLf
                Message += "only if the main window is hidden." & vbCrLf + vbCrLf
            Case 4
                Message = "- Alerts" & vbCrLf
                Message += "You can specify min and max values to display (or hide)" & vbCrLf
                Message += "an alert when those values are reached." & vbCrLf
                Message += "You can use the CPU and/or RAM value to display those alerts." & vbCrLf
                Message += "It only depends on your needs." & vbCrLf + vbCrLf
                Message += "You can also specify the duration an alert will stay displayed." & vbCrLf
                Message += "If that value is not specified, it will automatically close." & vbCrLf
                Message += "You can also click on the alert itself to hide it." & vbCrLf + vbCrLf
                Message += "Attention, do not abuse this feature, it might be cause of high resources request" & vbCrLf
                Message += "(Depending on your system performances)" & vbCrLf + vbCrLf
            ' Section 5 is the longest. Its indented "Attention" lines rely on leading spaces,
            ' which the message box shows as they are.
            Case 5
                Message = "Important Note About Updates:" & vbCrLf
                Message += "If you have a security system installed" & vbCrLf
                Message += "you must allow QUANEDEX Sys Info to connect the Internet" & vbCrLf
                Message += "in order to be able to use this option." & vbCrLf + vbCrLf
                Message += "- Check for Updates" & vbCrLf
                Message += "Checks the Internet if updates are available" & vbCrLf + vbCrLf
                Message += "- Updates" & vbCrLf
                Message += "Displays a status of last updates check" & vbCrLf + vbCrLf
                Message += "- Auto-Check Updates" & vbCrLf
                Message += "Specifies that the software may automatically connect" & vbCrLf
                Message += "the Internet to check if updates are available." & vbCrLf
                Message += "(Note that this option also enables updates check at application's startup)" & vbCrLf
                Message += "[Alert] specifies if a message must be displayed if updates are available." & vbCrLf
                Message += "Use the time picker to specify the daily time of auto-check." & vbCrLf + vbCrLf
                Message += "- Append Values to Log File" & vbCrLf
                Message += "Save all values to a specified file." & vbCrLf
                Message += "The file itself must be specified by clicking on [Select]" & vbCrLf
                Message += " " & vbCrLf
                Message += "      Attention: " & vbCrLf
                Message += "      Use this function only if you really need" & vbCrLf
                Message += "      to log your computer performances." & vbCrLf + vbCrLf
                Message += "- Reset" & vbCrLf
                Message += "Resets all options and settings to default." & vbCrLf
                Message += "Note that no data are lost." & vbCrLf + vbCrLf
                Message += "- Advanced Users Counters" & vbCrLf
                Message += "Provide counters info for advanced users." & vbCrLf
                Message += "There's no risks to use it but might be difficult to understand for novice users." & vbCrLf
                Message += "Note that those counters are provided for info only." & vbCrLf
                Message += "Use an adapted tool for 100% reliable results." & vbCrLf + vbCrLf
            ' Case 6 has no statements, so ID 6 leaves Message as initialised above and shows a
            ' box with no body, the same as Case Else.
            Case 6
            Case 7
                Message = "- System tray Icon Info" & vbCrLf
                Message += "An icon is present in the system tray." & vbCrLf
                Message += "Left click on it launches the settings window." & vbCrLf
                Message += "Right click on it launches the context menu giving you some options." & vbCrLf + vbCrLf
            Case 8
                Message = "- Advanced Colors Mode" & vbCrLf
                Message += "In this section, you can create your own bars colors." & vbCrLf
                Message += "3 different customizable colors are available." & vbCrLf
                Message += "For each bar, you must specify a base color and 4 sub-colors." & vbCrLf
                Message += "The base color is the primary color used and the 4 sub-colors" & vbCrLf
                Message += "are used as secondary bar color depending on the bar value." & vbCrLf + vbCrLf
                Message += "Note that if you enabled the bars in Linear mode" & vbCrLf
                Message += "this is the primary color that will be used for that bar." & vbCrLf + vbCrLf
                Message += "To activate your own colors, just return in standard color mode" & vbCrLf
                Message += "and select your defined color (User Def 1, 2 and/or 3)" & vbCrLf + vbCrLf
                Message += "You can activate your user defined colors before creating them," & vbCrLf
                Message += "this will give you the possibility to see the results in real time." & vbCrLf + vbCrLf
            Case 9
                Message = "- Standard Colors Mode" & vbCrLf
                Message += "In this section you can personalize your color bars." & vbCrLf
                Message += "You have choice between 4 pre-defined colors" & vbCrLf
                Message += "and you can also chose to display in linear or gradient mode. (G or L)" & vbCrLf + vbCrLf
                Message += "Note that this section uses only predefined colors." & vbCrLf
                Message += "To crate your own colors, you must use the Advanced Colors Mode section." & vbCrLf + vbCrLf
                Message += "You can also change the main window background color," & vbCrLf
                Message += "the bars background and font colors." & vbCrLf + vbCrLf
            Case 10
                Message = "- LED Colors settings" & vbCrLf
                Message += "You can here specifiy the colors of the LED display." & vbCrLf
                Message += "Each LED color is defined by a basic color and its shadow color." & vbCrLf + vbCrLf
                Message += "Note that background color can't be changed in LED display mode." & vbCrLf + vbCrLf
            ' ID 1000 yields fixed "- Title" and "Explanation" lines in the same heading and
            ' blank-line layout as the real sections.
            Case 1000
                Message = "- Title" & vbCrLf
                Message += "Explanation" & vbCrLf + vbCrLf
                Message += "- Title" & vbCrLf
                Message += "Explanation" & vbCrLf
                Message += "Explanation" & vbCrLf + vbCrLf
                Message += "- Title" & vbCrLf
                Message += "Explanation" & vbCrLf
                Message += "Explanation" & vbCrLf + vbCrLf
            Case Else
        End Select
        ' DoEvents lets pending paint messages run before the modal box blocks this thread, so the
        ' form behind it is redrawn first.
        Application.DoEvents()
        MessageBox.Show(Message, ModulName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Starts the full-settings reset. Rather than asking at once, it hides this form and leaves
    ''' the question to Timer4_Tick, so the confirmation appears only after the hide has been
    ''' processed.
    ''' </summary>
    Private Sub LinkLabel6_LinkClicked(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                    Handles LinkLabel6.LinkClicked
        ' Focus moves to TextBox1 first, as in the other handlers here, so the link label does not
        ' keep keyboard focus.
        TextBox1.Focus()
        ' Valide le reset
        ResetAsk = True
        ' TempVis keeps the current DNForm1Visible so the tick handler can put it back.
        ' DNForm1Visible is forced to False while the question is open.
        TempVis = DNForm1Visible
        DNForm1Visible = False
        Me.Visible = False
        Application.DoEvents()
        ' The timer is armed last, after DoEvents has applied the hide. Its Tick is the only place
        ' in this file where AskReset is called.
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Uses the same deferred pattern as LinkLabel6_LinkClicked, but for the colour reset: it hands
    ''' over to Timer5 and so to AskResetColors.
    ''' </summary>
    Private Sub LinkLabel39_LinkClicked(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                      Handles LinkLabel39.LinkClicked
        TextBox1.Focus()
        ResetAsk = True
        TempVis = DNForm1Visible
        DNForm1Visible = False
        Me.Visible = False
        Application.DoEvents()
        Timer5.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is disabled before anything else because the modal prompt keeps pumping messages.
    ''' A still-enabled timer could tick again during a slow answer and open a second prompt.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As Object, _
                            ByVal e As System.EventArgs) _
                         Handles Timer5.Tick
        Timer5.Enabled = False
        ' AskResetColors returns here only when the answer was not Yes. On Yes it starts a new
        ' instance and ends the process, so the lines below run only after a declined reset.
        AskResetColors()
        ' DNForm1Visible is restored only if it was True before the click. If it was False, the
        ' False set by the click handler is already correct.
        If TempVis Then DNForm1Visible = True
        ' The restored value is persisted only when saving is enabled, the same rule the option
        ' handlers below follow.
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNForm1Visible", DNForm1Visible)
        Me.Visible = True
        ' Clearing InitializingDN lets the CheckedChanged handlers below react to user clicks
        ' again, since they return at once while it is True.
        InitializingDN = False
        ResetAsk = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Tick handler for the full reset. Like Timer5_Tick it disables itself first, and it reaches
    ''' the restoring lines only when AskReset was declined.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, _
                            ByVal e As System.EventArgs) _
                         Handles Timer4.Tick
        Timer4.Enabled = False
        AskReset()
        If TempVis Then DNForm1Visible = True
        If DNSaveSettings Then SaveSetting("DNSysinfo", "Options", "DNForm1Visible", DNForm1Visible)
        Me.Visible = True
        ' Unlike Timer5_Tick, this path calls InitSettings after showing the form again and before
        ' InitializingDN is cleared.
        InitSettings()
        InitializingDN = False
        ResetAsk = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Asks for confirmation and, on Yes, deletes every listed value under the
    ''' "DNSysinfo"/"Options" settings section, then relaunches the application. Values not listed
    ''' here, such as the DNCol entries cleared by AskResetColors, keep their stored contents.
    ''' </summary>
    Sub AskReset()
        Dim quest As Integer
        ' Button2 makes No the default, so pressing Enter declines. ServiceNotification shows the
        ' box on the active desktop without an owner window, which matters because this form may
        ' already be hidden.
        quest = MessageBox.Show("This action will reset and delete ALL your settings except..." & vbCrLf + _
                                " - The user defined colors" & vbCrLf + _
                                " - The E-mail settings (Address and SMTP server)" & vbCrLf + _
                                " - A few settings required by the application" & vbCrLf + vbCrLf + _
                                "Are you sure you want to continue ?" & vbCrLf + _
                                "Please Confirm...", _
                                "QUANEDEX Sys Info - Reset Settings", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Exclamation, _
                                MessageBoxDefaultButton.Button2, _
                                MessageBoxOptions.ServiceNotification)
        ' DoEvents lets the dialog disappear from the screen before the deletions and restart
        ' begin.
        Application.DoEvents()
        ' Any answer but Yes, including closing the box, leaves every setting untouched and
        ' returns to Timer4_Tick.
        If quest <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' Valide apres le click
        Me.Visible = False
        ' Ne controle pas les erreurs et continue
        On Error Resume Next
        ' DeleteSetting raises an error when the value does not exist, for example an option that
        ' was never saved. On Error Resume Next above lets the list carry on past such gaps
        ' instead of stopping at the first missing entry.
        DeleteSetting("DNSysinfo", "Options", "DNAppendToLog")
        DeleteSetting("DNSysinfo", "Options", "DNAppendToLogName")
        DeleteSetting("DNSysinfo", "Options", "DNAppendToLogFullName")
        DeleteSetting("DNSysinfo", "Options", "DNAppendToLogPath")
        DeleteSetting("DNSysinfo", "Options", "DNShowPerc1")
        DeleteSetting("DNSysinfo", "Options", "DNShowPerc2")
        DeleteSetting("DNSysinfo", "Options", "DNRunAtStar")
        DeleteSetting("DNSysinfo", "Options", "DNSaveSettings")
        DeleteSetting("DNSysinfo", "Options", "DNDisplayTips")
        DeleteSetting("DNSysinfo", "Options", "DNOnTop")
        DeleteSetting("DNSysinfo", "Options", "DNTranspar")
        DeleteSetting("DNSysinfo", "Options", "DNTransparVal")
        DeleteSetting("DNSysinfo", "Options", "DNPosLocked")
        DeleteSetting("DNSysinfo", "Options", "DNPosL")
        DeleteSetting("DNSysinfo", "Options", "DNPosT")
        DeleteSetting("DNSysinfo", "Options", "DNDelayRefresh")
        DeleteSetting("DNSysinfo", "Options", "DNAutoHideLogo")
        DeleteSetting("DNSysinfo", "Options", "DNDelayAutoHideLogo")
        DeleteSetting("DNSysinfo", "Options", "DNSmmothHide")
        DeleteSetting("DNSysinfo", "Options", "DNHideSpeed")
        DeleteSetting("DNSysinfo", "Options", "DNUpdateAuto")
        DeleteSetting("DNSysinfo", "Options", "DNUpdateAlert")
        DeleteSetting("DNSysinfo", "Options", "DNUpdateTime")
        DeleteSetting("DNSysinfo", "Options", "DNDureeMess")
        DeleteSetting("DNSysinfo", "Options", "DNForm1Visible")
        DeleteSetting("DNSysinfo", "Options", "DNFormShowStat")
        DeleteSetting("DNSysinfo", "Options", "DNAutoAlertIfHidden")
        DeleteSetting("DNSysinfo", "Options", "DNAlCpuHigh")
        DeleteSetting("DNSysinfo", "Options", "DNAlRamHigh")
        DeleteSetting("DNSysinfo", "Options", "DNAlHighConditionAnd")
        DeleteSetting("DNSysinfo", "Options", "DNAlCpuLow")
        DeleteSetting("DNSysinfo", "Options", "DNAlRamLow")
        DeleteSetting("DNSysinfo", "Options", "DNAlLowConditionAnd")
        DeleteSetting("DNSysinfo", "Options", "DNAlActiveHigh")
        DeleteSetting("DNSysinfo", "Options", "DNAlActiveLow")
        DeleteSetting("DNSysinfo", "Options", "DNAlTimeCount")
        DeleteSetting("DNSysinfo", "Options", "DNAlActiveTime")
        DeleteSetting("DNSysinfo", "Options", "DNAlPosL")
        DeleteSetting("DNSysinfo", "Options", "DNAlPosT")
        ' Stored flags such as InitializingDN and XtendStatusVisible are removed too, along with
        ' the display-mode and bar colour-choice keys, so the restarted instance finds none of
        ' them.
        DeleteSetting("DNSysinfo", "Options", "InitializingDN")
        DeleteSetting("DNSysinfo", "Options", "XtendStatusVisible")
        DeleteSetting("DNSysinfo", "Options", "DNLCDMode")
        ' DBPB1Color to DBPB3Color and their ColorType entries are removed here, but the DNCol
        ' values handled by AskResetColors are left untouched.
        DeleteSetting("DNSysinfo", "Options", "DBPB1Color")
        DeleteSetting("DNSysinfo", "Options", "DBPB2Color")
        DeleteSetting("DNSysinfo", "Options", "DBPB3Color")
        DeleteSetting("DNSysinfo", "Options", "DBPB1ColorType")
        DeleteSetting("DNSysinfo", "Options", "DBPB2ColorType")
        DeleteSetting("DNSysinfo", "Options", "DBPB3ColorType")
        DeleteSetting("DNSysinfo", "Options", "DNBackground")
        DeleteSetting("DNSysinfo", "Options", "DNBarsColor")
        DeleteSetting("DNSysinfo", "Options", "DNBarsFontColor")
        ' FileClose with no arguments closes every file opened through the VB FileOpen functions,
        ' so their handles are released before the process stops.
        FileClose()
        ' The new copy is started from this executable's own folder, so it reads the settings as
        ' they stand after the deletions above.
        Dim xinfo As New ProcessStartInfo(IO.Path.Combine(Application.StartupPath, "QUANEDEX Sys Info.exe"))
        xinfo.WindowStyle = ProcessWindowStyle.Normal
        ' Process.Start returns as soon as the child is launched. The End statement that follows
        ' stops this instance at once, without the usual form closing events.
        Process.Start(xinfo)
        End
    End Sub

    ''' <summary>
    ''' Asks whether to reset the user-defined bar colours. On Yes it deletes their stored
    ''' components, writes fixed bar colour choices and relaunches the application the same way
    ''' AskReset does.
    ''' </summary>
    Sub AskResetColors()
        Dim count As Integer
        Dim quest As Integer
        Dim count2 As Integer
        quest = MessageBox.Show("This action will reset your defined colors..." & vbCrLf + _
                                               vbCrLf + _
                                               "Are you sure you want to continue ?" & vbCrLf + _
                                               "Please Confirm...", _
                                               "QUANEDEX Sys Info - Reset Defined Colors", _
                                               MessageBoxButtons.YesNo, _
                                               MessageBoxIcon.Exclamation, _
                                               MessageBoxDefaultButton.Button2, _
                                               MessageBoxOptions.ServiceNotification)
        ' Any answer but Yes returns without changing the colours.
        If quest <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The form is hidden only after a Yes, so a declined prompt leaves it as Timer5_Tick
        ' expects to restore it.
        Me.Visible = False
        ' The in-memory bar colour choices are set to 4, 3 and 2, and the same numbers are written
        ' to storage below, so memory and storage agree before the restart.
        DBPB1Color = 4
        DBPB2Color = 3
        DBPB3Color = 2
        ' Ne controle pas les erreurs et continue
        On Error Resume Next
        ' Keys are named "DNCol" & count & "-" & count2. Groups 5, 6 and 7 have five entries each
        ' and groups 8 and 9 have two, 19 keys in all. For example, count = 6 and count2 = 3
        ' deletes "DNCol6-3".
        For count = 5 To 9
            Select Case count
                Case 5
                    For count2 = 1 To 5
                        DeleteSetting("DNSysinfo", "Options", "DNCol" & count & "-" & count2)
                        ' DefColors is called after each single deletion, 19 times across the
                        ' whole loop.
                        DefColors()
                    Next
                Case 6
                    For count2 = 1 To 5
                        DeleteSetting("DNSysinfo", "Options", "DNCol" & count & "-" & count2)
                        DefColors()
                    Next
                Case 7
                    For count2 = 1 To 5
                        DeleteSetting("DNSysinfo", "Options", "DNCol" & count & "-" & count2)
                        DefColors()
                    Next
                Case 8
                    ' Groups 8 and 9 hold only two entries, so count2 stops at 2 for them.
                    For count2 = 1 To 2
                        DeleteSetting("DNSysinfo", "Options", "DNCol" & count & "-" & count2)
                        DefColors()
                    Next
                Case 9
                    For count2 = 1 To 2
                        DeleteSetting("DNSysinfo", "Options", "DNCol" & count & "-" & count2)
                        DefColors()
                    Next
                Case Else
            End Select
        Next
        ' These writes do not check DNSaveSettings, unlike the option handlers. The relaunched
        ' instance therefore finds the three reset choices even when saving is turned off.
        SaveSetting("DNSysinfo", "Options", "DBPB1Color", 4)
        SaveSetting("DNSysinfo", "Options", "DBPB2Color", 3)
        SaveSetting("DNSysinfo", "Options", "DBPB3Color", 2)
        ' Same shutdown sequence as AskReset: close VB file handles, start a new copy, then End
        ' this one.
        FileClose()
        Dim xinfo As New ProcessStartInfo(IO.Path.Combine(Application.StartupPath, "QUANEDEX Sys Info.exe"))
        xinfo.WindowStyle = ProcessWindowStyle.Normal
        Process.Start(xinfo)
        End
    End Sub

    ''' <summary>
    ''' Clicking an up-down control hands keyboard focus to TextBox1. The same one-line handler is
    ''' repeated for Click, MouseDown and MouseUp of each NumericUpDown and DomainUpDown below, so a
    ''' newly added up-down control needs all three to behave alike.
    ''' </summary>
    Private Sub NumericUpDown2_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown2.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown1_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown1.Click
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' MouseDown and MouseUp move focus as well, so focus leaves the control both when a button is
    ''' pressed and when it is released.
    ''' </summary>
    Private Sub NumericUpDown1_MouseDown(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.MouseEventArgs) _
                                       Handles NumericUpDown1.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown1_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles NumericUpDown1.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown2_MouseDown(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.MouseEventArgs) _
                                       Handles NumericUpDown2.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown2_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles NumericUpDown2.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown4_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles DomainUpDown4.Click
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown4_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles DomainUpDown4.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown4_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles DomainUpDown4.MouseUp
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' NumericUpDown8 repeats the three-event focus pattern; only the Handles clauses differ.
    ''' </summary>
    Private Sub NumericUpDown8_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown8.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown8_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown8.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown8_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown8.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown3_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown3.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown3_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown3.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown3_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown3.Click
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' DomainUpDown5 and DomainUpDown6 follow the same pattern as DomainUpDown4 above.
    ''' </summary>
    Private Sub DomainUpDown5_MouseDown(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles DomainUpDown5.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown5_MouseUp(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) _
                                   Handles DomainUpDown5.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown5_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles DomainUpDown5.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown4_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown4.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown4_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown4.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown4_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown4.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown7_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown7.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown7_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown7.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown7_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown7.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown5_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown5.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown5_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown5.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown5_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown5.Click
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown6_MouseUp(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) _
                                   Handles DomainUpDown6.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown6_MouseDown(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles DomainUpDown6.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown6_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles DomainUpDown6.Click
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown6_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NumericUpDown6.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown6_MouseUp(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles NumericUpDown6.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub NumericUpDown6_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                  Handles NumericUpDown6.Click
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' DomainUpDown1 to DomainUpDown3 each have the three focus handlers too. Dropping one would
    ''' leave focus on that control for the matching mouse action.
    ''' </summary>
    Private Sub DomainUpDown1_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                      Handles DomainUpDown1.Click
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown1_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles DomainUpDown1.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown1_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles DomainUpDown1.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown2_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                      Handles DomainUpDown2.Click
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown2_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles DomainUpDown2.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown2_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles DomainUpDown2.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown3_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                      Handles DomainUpDown3.Click
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown3_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles DomainUpDown3.MouseDown
        TextBox1.Focus()
    End Sub

    Private Sub DomainUpDown3_MouseUp(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles DomainUpDown3.MouseUp
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Stores the tooltip choice in DNDisplayTips and applies it to ToolTip1 straight away. While
    ''' InitializingDN is True it returns after moving focus, so when other code sets Checked during
    ''' loading, the value is neither written back nor reapplied.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                      Handles CheckBox5.CheckedChanged
        TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox5.Checked = True Then
            DNDisplayTips = True
        ElseIf CheckBox5.Checked = False Then
            DNDisplayTips = False
        End If
        ' SaveSetting stores the Boolean as its text, "True" or "False", and only when
        ' DNSaveSettings is on. Otherwise only the in-memory value changes here.
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNDisplayTips", DNDisplayTips)
        ' ToolTip1.Active switches every tip of this ToolTip component on or off at once, without
        ' removing the texts assigned to controls.
        If DNDisplayTips = True Then
            ToolTip1.Active = True
        ElseIf DNDisplayTips = False Then
            ToolTip1.Active = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same pattern to DNPosLocked: ignored during initialisation, kept in memory, and
    ''' written only when saving is enabled. This handler only records the flag and does not move or
    ''' pin the display itself.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged_1(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
                                        Handles CheckBox8.CheckedChanged
        TextBox1.Focus()
        If InitializingDN = True Then Exit Sub
        If CheckBox8.Checked = True Then
            DNPosLocked = True
        ElseIf CheckBox8.Checked = False Then
            DNPosLocked = False
        End If
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNPosLocked", DNPosLocked)
    End Sub

    ''' <summary>
    ''' Runs a manual update check. It shows "Checking..." in Label32, downloads a small version
    ''' file and passes its text to ChckUpdt with True as the first argument.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                    Handles LinkLabel4.LinkClicked
        TextBox1.Focus()
        Try
            Label32.BackColor = Color.DimGray
            Label32.ForeColor = Color.DeepSkyBlue
            Label32.Text = "Checking..."
            ' DoEvents lets Label32 repaint with "Checking..." before DownloadData blocks the UI
            ' thread for the whole transfer.
            Application.DoEvents()
            ' On definit une variable
            Dim Adresse As String
            Dim FileData() As Byte
            ' On définit notre adresse
            Adresse = "http://updates.example/sysmonitor/version.log"
            Dim myWebClient As New Net.WebClient()
            ' Download les donnees
            FileData = myWebClient.DownloadData(Adresse)
            ChckUpdt(True, System.Text.Encoding.ASCII.GetString(FileData))
        Catch
            Label32.BackColor = Color.DimGray
            Label32.ForeColor = Color.DeepSkyBlue
            Label32.Text = "NA"
        End Try
    End Sub
End Class
