' Runs the system status and settings window. Load parks the form off-screen, fills the controls
' from the saved DN and DB values through InitSettings, and reads the memory type, uptime and user
' name once. The first Timer2 tick centers and shows the form and sets AffAvail. Later Loads check
' AffAvail to skip that setup and only restart Timer3. Timer3 refreshes the clock, the three
' gradient bars and the system figures from values set elsewhere; while an e-mail report is in
' progress it blinks the outcome in Label12 instead. Closing stops all three timers.
Option Strict Off
Option Explicit On 
Imports System.Management


Partial Public Class Form2
	Inherits System.Windows.Forms.Form
	Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The searcher asks only for MemoryType and Capacity, one row per memory module. The query
		' runs when Get is enumerated below, not here.
		Dim MyModelQuery As New ManagementObjectSearcher("Select MemoryType,Capacity  from Win32_PhysicalMemory")
		Dim PhysicalMemory As ManagementObject
		Dim UpTime As Integer
        Dim Cmd As Microsoft.Win32.RegistryKey, MemoryTotal As String
        Dim MemoryType As String
        Dim MemoryTypeCode As UShort
        ' Under Mono, showing the form again after a declined reset runs Load again: it keeps its place,
        ' and its status, stopped by Form2_Closing when the hidden dialog ended, starts again.
        If AffAvail Then
            Timer3.Enabled = True
            Exit Sub
        End If
        ' Parks the form past the left screen edge: a form 600 wide gets Left -1100. It stays
        ' there until the first Timer2 tick centers it, so the window is not seen while
        ' InitSettings fills its controls.
        Me.Left = (0 - (Me.Width + 500))
		' Forcing standard status mode makes InitSettings take its Main Settings branch on this
		' first load.
		XtendStatusVisible = False
		DNForm2Visible = True

		InitSettings()
		System.Windows.Forms.Application.DoEvents()
		' Cleared only after InitSettings and the DoEvents pump, so messages queued while the
		' controls were being filled are handled with the flag still set.
		InitializingDN = False

        ' MemoryType keeps the type of the last module returned. If the query returns no rows, it
        ' stays Nothing and Label22 is left empty.
        For Each PhysicalMemory In MyModelQuery.Get()
            ' The WMI property arrives as an unsigned 16-bit code. Its string form is what the
            ' Select Case below compares against the string forms of the known codes.
            MemoryTypeCode = PhysicalMemory.Item("MemoryType")
            MemoryType = MemoryTypeCode.ToString()
            ' Only the listed codes are given names; any other code, say 24, stays as the digits
            ' "24".
            Select Case MemoryType
                Case CStr(0)
                    MemoryType = "Unknown"
                Case CStr(2)
                    MemoryType = "DRAM"
                Case CStr(5)
                    MemoryType = "EDO"
                Case CStr(17)
                    MemoryType = "SDRAM"
                Case CStr(19)
                    MemoryType = "RDRAM"
                Case CStr(20)
                    MemoryType = "DDR"
            End Select

        Next PhysicalMemory

        'MEMORY
        MemoryTotal = CStr(WMICLASS.MEMORYTOTAL)

        MemoryTotal = CStr(CDbl(MemoryTotal) / 1024)
        MemoryTotal = MemoryTotal.Substring(0, 3)

        Label22.Text = MemoryType
        ' Each division is assigned to an Integer, so every step rounds to the nearest whole
        ' number. For example, a TickCount of 9,000,000 gives 9000 s, then 150 min, then 2.5,
        ' which rounds to 2 hours. TickCount is read unsigned, as the system counts it, so it does
        ' not turn negative after 24.9 days.
        UpTime = (System.Environment.TickCount And &HFFFFFFFFL) / 1000
        'hours
        UpTime = UpTime / 60
        UpTime = UpTime / 60
        Label35.Text = CStr(UpTime) & " hr(s)"


        Label48.Text = System.Environment.UserName

        Cmd = Microsoft.Win32.Registry.LocalMachine

        ' Started once loaded, not when the form is created: a tick before its opener's ShowDialog
        ' would show it unloaded. Timer3 is started by InitSettings.
        Timer2.Enabled = True
	End Sub

	''' <summary>
	''' Stops every timer so no tick touches the controls after closing. A later Load sees AffAvail
	''' already set and restarts only Timer3, so Timer1 and Timer2 stay off.
	''' </summary>
	Private Sub Form2_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Timer2.Enabled = False
		Timer1.Enabled = False
		Timer3.Enabled = False
		DNAlertClose = False
	End Sub
    ''' <summary>
    ''' Copies the saved settings from the DN and DB values into the controls. It then starts Timer3
    ''' and draws the first clock, bars and color swatches, so any caller also restarts the periodic
    ''' refresh.
    ''' </summary>
    Public Sub InitSettings()
        ' With On Error Resume Next, a failing line is passed over and the next one runs. One bad
        ' setting does not stop the remaining controls from loading.
        On Error Resume Next

        LbDotMatrix3.Text = "QUANEDEX SYS INFO"
        LbDotMatrix4.Text = "QUANEDEX SYS INFO"

        ' Extended mode shows GroupBox8, hides the standard groups, clears lstProc and calls
        ' AffBios; standard mode does the reverse. In both branches, LinkLabel21's text and tip
        ' offer the other mode.
        If XtendStatusVisible = True Then
            lstProc.Items.Clear()
            LinkLabel21.Text = "Standard Status Mode"
            Label4.BackColor = System.Drawing.Color.SteelBlue
            Label4.ForeColor = System.Drawing.Color.PowderBlue

            Label4.Text = "Extended Status Display"
            GroupBox8.Visible = True
            GroupBox1.Visible = False
            Label5.Visible = False
			GroupBox2.Visible = False
			XtendStatusVisible = True
			ToolTip1.SetToolTip(LinkLabel21, "Return to Standard Status mode...")
            AffBios()
        Else
            If Not XtendStatusVisible = True Then

                LinkLabel21.Text = "Extended Status Mode"

                Label4.BackColor = System.Drawing.Color.Chocolate
                Label4.ForeColor = System.Drawing.Color.Khaki

                Label4.Text = "Main Settings"

                GroupBox1.Visible = True
                Label5.Visible = True
                GroupBox2.Visible = True
                GroupBox8.Visible = False
				XtendStatusVisible = False
				ToolTip1.SetToolTip(LinkLabel21, "Switch to extended Status mode...")
			End If
		End If
		LinkLabel2.Links.Add(0, Len(LinkLabel2.Text), "http://software.example/")

		Label15.Text = System.Windows.Forms.Application.ProductVersion


		If DNDisplayTips = True Then
			' While ToolTip1 is inactive, the tips assigned with SetToolTip stay attached but are
			' not displayed.
			ToolTip1.Active = True
		Else
			If DNDisplayTips = False Then
				ToolTip1.Active = False
			End If
		End If

		'VALEURS MISES EN MEMOIRE DU REGISTRE
		' enregistrés la dernière fois

		If DNShowPerc1 = True Then
			' Each pair of Ifs below mirrors one saved flag into one checkbox, for example
			' DNShowPerc1 into CheckBox3 and DNShowPerc2 into CheckBox4.
			CheckBox3.Checked = True
		End If
		If DNShowPerc1 = False Then
			CheckBox3.Checked = False
		End If

		If DNShowPerc2 = True Then
			CheckBox4.Checked = True
		End If
		If DNShowPerc2 = False Then
			CheckBox4.Checked = False
		End If

		If DNPosLocked = True Then
			CheckBox8.Checked = True
		End If
		If DNPosLocked = False Then
			CheckBox8.Checked = False
		End If

		If DNSaveSettings = True Then
			CheckBox2.Checked = True
		End If
		If DNSaveSettings = False Then
			CheckBox2.Checked = False
		End If

		If DNDisplayTips = True Then
			CheckBox5.Checked = True
		End If
		If DNDisplayTips = False Then
			CheckBox5.Checked = False
		End If

		If DNRunAtStar = True Then
			CheckBox1.Checked = True
		End If
		If DNRunAtStar = False Then
			CheckBox1.Checked = False
		End If

		If DNAutoHideLogo = True Then
			CheckBox6.Checked = True
		End If
		If DNAutoHideLogo = False Then
			CheckBox6.Checked = False
		End If


		If DNUpdateAuto = True Then
			CheckBox13.Checked = True
		End If
		If DNUpdateAuto = False Then
			CheckBox13.Checked = False
		End If
		If DNUpdateAlert = True Then
			CheckBox14.Checked = True
		End If
		If DNUpdateAlert = False Then
			CheckBox14.Checked = False
		End If

		If DNForm1Visible = True Then
			CheckBox16.Checked = True
		End If
		If DNForm1Visible = False Then
			CheckBox16.Checked = False
		End If
		If DNFormShowStat = True Then
			CheckBox15.Checked = True
		End If
		If DNFormShowStat = False Then
			CheckBox15.Checked = False
		End If


		If DNAutoAlertIfHidden = True Then
			CheckBox17.Checked = True
		End If
		If DNAutoAlertIfHidden = False Then
			CheckBox17.Checked = False
		End If

		'' QUANEDEX Alert conditions  <<<
		If DNAlActiveHigh = True Then
			CheckBox9.Checked = True
		End If
		If DNAlActiveHigh = False Then
			CheckBox9.Checked = False
		End If


		If DNAlTimeCount = True Then
			CheckBox11.Checked = True
		End If
		If DNAlTimeCount = False Then
			CheckBox11.Checked = False
		End If

		If DNAlActiveLow = True Then
			CheckBox10.Checked = True
		End If
		If DNAlActiveLow = False Then
			CheckBox10.Checked = False
		End If

		'' QUANEDEX Alert conditions  >>> end


		If DNAppendToLogFullName <> "" Then
			' Appending is offered only when a log file name is saved. Without one, the Else
			' branch unchecks and disables CheckBox7 whatever DNAppendToLog holds.
			ToolTip1.SetToolTip(LinkLabel9, "Log file: " & DNAppendToLogFullName)
			CheckBox7.Enabled = True
			If DNAppendToLog = True Then
				CheckBox7.Checked = True
			End If

			If DNAppendToLog = False Then
				CheckBox7.Checked = False
			End If


		Else
			ToolTip1.SetToolTip(LinkLabel9, "Specify a path and a save to file name...")
			CheckBox7.Checked = False
			CheckBox7.Enabled = False
		End If

		If DNOnTop = True Then
			CheckBox12.Checked = True
		End If
		If DNOnTop = False Then
			CheckBox12.Checked = False
		End If

		If DNSmmothHide = True Then
			RadioButton3.Checked = True
		Else
			If DNSmmothHide = False Then
				RadioButton4.Checked = True
			End If
		End If

		If DNLCDMode = True Then
			RadioButton1.Checked = True
		Else
			If DNLCDMode = False Then
				RadioButton2.Checked = True
			End If
		End If

		' A NumericUpDown raises an error for a value outside its Minimum to Maximum range. The
		' error is passed over, so that spinner keeps its previous value.
		NumericUpDown1.Value = DNDelayRefresh
		NumericUpDown2.Value = DNDelayAutoHideLogo
		NumericUpDown8.Value = DNDureeMess

		'' QUANEDEX Alert conditions  <<<
		NumericUpDown3.Value = DNAlCpuHigh
		NumericUpDown4.Value = DNAlRamHigh
		NumericUpDown5.Value = DNAlCpuLow
		NumericUpDown6.Value = DNAlRamLow
		NumericUpDown7.Value = DNAlActiveTime

		If DNAlHighConditionAnd = True Then
			' DomainUpDown5 and DomainUpDown6 show how the high and low alert conditions combine:
			' True selects "And", False selects "Or".
			DomainUpDown5.SelectedItem = "And"
		Else
			If DNAlHighConditionAnd = False Then
				DomainUpDown5.SelectedItem = "Or"

			End If
		End If

		If DNAlLowConditionAnd = True Then
			DomainUpDown6.SelectedItem = "And"
		Else
			If DNAlLowConditionAnd = False Then
				DomainUpDown6.SelectedItem = "Or"

			End If
		End If

		'' QUANEDEX Alert conditions  >>> end
		If (DBPB1ColorType = 1) Then
			' Color type 1 selects "G" and type 2 selects "L". Any other stored value leaves the
			' spinner's selection unchanged; the same holds for the next two bars.
			DomainUpDown1.SelectedItem = "G"
		ElseIf (DBPB1ColorType = 2) Then
			DomainUpDown1.SelectedItem = "L"
		End If


		If DBPB2ColorType = 1 Then
			DomainUpDown2.SelectedItem = "G"
		ElseIf (DBPB2ColorType = 2) Then
			DomainUpDown2.SelectedItem = "L"
		End If

		If (DBPB3ColorType = 1) Then
			DomainUpDown3.SelectedItem = "G"
		ElseIf (DBPB3ColorType = 2) Then
			DomainUpDown3.SelectedItem = "L"
		End If

		DomainUpDown4.SelectedItem = DNHideSpeed


		DateTimePicker1.Text = DNUpdateTime

		Timer3.Enabled = True

        ' OldTime records the time last written to Label12; Timer3_Tick compares against it before
        ' rewriting the date.
        OldTime = Now

        Label12.Text = Format(Now, "ddd dd MMM yyyy - HH:mm:ss")
        LbDotMatrix1.Text = Format(Now, "HH:mm:ss")
        LbDotMatrix2.Text = Format(Now, "dd MMMM yyyy")
        ' Centers the date label in Panel1. The division gives a Double that is rounded when
        ' stored: a panel 301 wide and a label 200 wide give 50.5, stored as 50.
        LbDotMatrix2.Left = (Panel1.Width - LbDotMatrix2.Width) / 2
		System.Windows.Forms.Application.DoEvents()

		'RESSOURCES NUMERIQUES


		Label28.Text = CStr(DBPB1Val) & "%"
		PB1bis.Value = DBPB1Val
		PB1bis.Increment(0)

		Label38.Text = CStr(DBPB2Val) & "%"
		PB2bis.Value = DBPB2Val
		PB2bis.Increment(0)

		Label40.Text = CStr(DBPB3Val) & "%"
		PB3bis.Value = DBPB3Val
		PB3bis.Increment(0)
		If NewVersion = True Then
			Label32.BackColor = System.Drawing.Color.Firebrick
			Label32.ForeColor = System.Drawing.Color.Gold

			Label32.Text = "New Version Available"

			LinkLabel20.Visible = True
		Else
			LinkLabel20.Visible = False
		End If

		' Each combo box shows the entry of DNColNames at its bar's color index.
		ComboBox1.Text = DNColNames(DBPB1Color)
		ComboBox2.Text = DNColNames(DBPB2Color)
		ComboBox3.Text = DNColNames(DBPB3Color)

		' FromArgb takes a packed ARGB Integer, so -16777216 is opaque black.
		PB1bis.BackColor = System.Drawing.Color.FromArgb(DNBarsColor)
		PB2bis.BackColor = System.Drawing.Color.FromArgb(DNBarsColor)
		PB3bis.BackColor = System.Drawing.Color.FromArgb(DNBarsColor)
		PB1bis.ForeColor = System.Drawing.Color.FromArgb(DNBarsFontColor)
		PB2bis.ForeColor = System.Drawing.Color.FromArgb(DNBarsFontColor)
		PB3bis.ForeColor = System.Drawing.Color.FromArgb(DNBarsFontColor)

		' With color type 1, the second fill follows the bar's value in bands: below 33 uses step
		' 2, 33 to 65 step 3, 66 to 84 step 4, and 85 or more step 5. A value of 70 therefore uses
		' DNCol(DBPB1Color, 4). Any other type uses step 1 for both fills, giving a flat color.
		PB1bis.Gradient_Fill_1 = DNCol(DBPB1Color, 1)

		If DBPB1ColorType = 1 Then
			If PB1bis.Value < 33 Then
				PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 2)
			ElseIf PB1bis.Value >= 33 And PB1bis.Value < 66 Then 
				PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 3)
			ElseIf PB1bis.Value >= 66 And PB1bis.Value < 85 Then 
				PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 4)
			ElseIf PB1bis.Value >= 85 Then 
				PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 5)
			End If
		Else
			PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 1)
		End If

		' Bar 2 uses the same bands as bar 1.
		PB2bis.Gradient_Fill_1 = DNCol(DBPB2Color, 1)

		If DBPB2ColorType = 1 Then
			If PB2bis.Value < 33 Then
				PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 2)
			ElseIf PB2bis.Value >= 33 And PB2bis.Value < 66 Then 
				PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 3)
			ElseIf PB2bis.Value >= 66 And PB2bis.Value < 85 Then 
				PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 4)
			ElseIf PB2bis.Value >= 85 Then 
				PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 5)
			End If
		Else
			PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 1)
		End If

		' Bar 3 has no value bands: type 1 always uses step 2 and type 2 uses step 1. Any other
		' type leaves Gradient_Fill_2 as it was.
		PB3bis.Gradient_Fill_1 = DNCol(DBPB3Color, 1)

		If DBPB3ColorType = 1 Then
			PB3bis.Gradient_Fill_2 = DNCol(DBPB3Color, 2)
		End If
		If DBPB3ColorType = 2 Then
			PB3bis.Gradient_Fill_2 = DNCol(DBPB3Color, 1)
		End If

		Label19.BackColor = System.Drawing.Color.FromArgb(DNBackground)

		' DefColors runs before the loop below reads DNCol rows 5 to 9.
		DefColors()

		Dim ColorStep As Integer
		Dim ColorRow As Integer
		' Fills the swatch labels. Rows 5 to 7 have five steps each and rows 8 and 9 have two
		' each. The Select Case maps each row and step to its label, so row 6, step 3 is Label59.
		For ColorRow = 5 To 9
			Select Case ColorRow
				Case 5
					For ColorStep = 1 To 5
						Select Case ColorStep
							Case 1
								Label51.BackColor = DNCol(ColorRow, ColorStep)
							Case 2
								Label52.BackColor = DNCol(ColorRow, ColorStep)
							Case 3
								Label53.BackColor = DNCol(ColorRow, ColorStep)
							Case 4
								Label54.BackColor = DNCol(ColorRow, ColorStep)
							Case 5
								Label55.BackColor = DNCol(ColorRow, ColorStep)
						End Select
					Next ColorStep
				Case 6
					For ColorStep = 1 To 5
						Select Case ColorStep
							Case 1
								Label57.BackColor = DNCol(ColorRow, ColorStep)
							Case 2
								Label58.BackColor = DNCol(ColorRow, ColorStep)
							Case 3
								Label59.BackColor = DNCol(ColorRow, ColorStep)
							Case 4
								Label60.BackColor = DNCol(ColorRow, ColorStep)
							Case 5
								Label61.BackColor = DNCol(ColorRow, ColorStep)
						End Select
					Next ColorStep
				Case 7
					For ColorStep = 1 To 5
						Select Case ColorStep
							Case 1
								Label63.BackColor = DNCol(ColorRow, ColorStep)
							Case 2
								Label64.BackColor = DNCol(ColorRow, ColorStep)
							Case 3
								Label65.BackColor = DNCol(ColorRow, ColorStep)
							Case 4
								Label66.BackColor = DNCol(ColorRow, ColorStep)
							Case 5
								Label67.BackColor = DNCol(ColorRow, ColorStep)
						End Select
					Next ColorStep
				Case 8
					For ColorStep = 1 To 2
						Select Case ColorStep
							Case 1
								Label74.BackColor = DNCol(ColorRow, ColorStep)
							Case 2
								Label73.BackColor = DNCol(ColorRow, ColorStep)
						End Select
					Next ColorStep
				Case 9
					For ColorStep = 1 To 2
						Select Case ColorStep
							Case 1
								Label72.BackColor = DNCol(ColorRow, ColorStep)
							Case 2
								Label68.BackColor = DNCol(ColorRow, ColorStep)
						End Select
					Next ColorStep
			End Select
		Next ColorRow

        ' The two dot-matrix banners use rows 8 and 9, the same colors as the Label74/Label73 and
        ' Label72/Label68 swatches. Step 1 is the lit color and step 2 its shadow.
        LbDotMatrix3.OnColor = DNCol(8, 1)
		LbDotMatrix3.OnColorShadow = DNCol(8, 2)

        LbDotMatrix4.OnColor = DNCol(9, 1)
        LbDotMatrix4.OnColorShadow = DNCol(9, 2)

    End Sub
    ''' <summary>
    ''' On the first tick after Load, AffAvail is still False. That tick sets it, slows Timer2 to
    ''' one tick per second, centers the form on the primary monitor and shows it. A 1920 by 1080
    ''' screen and a 600 by 400 form give Left 660 and Top 340. Later ticks only pump messages.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error Resume Next


        If AffAvail = False Then
            AffAvail = True
            Timer2.Interval = 1000
            Me.Left = (System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width - Me.Width) / 2
            Me.Top = (System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height - Me.Height) / 2
            Me.Visible = True

        End If
		System.Windows.Forms.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Picks a unit in 1024-byte steps: 1024 gives "1024 bytes", 1536 gives "1.50 KB", 1048576
    ''' gives "1024.00 KB" and 3145728 gives "3.00 MB". Str puts a leading space before a positive
    ''' number, which Trim removes. A negative F matches no case, so the result is Nothing.
    ''' </summary>
    Public Function ConvertData(ByVal F As Long) As String
        Select Case F
            Case 0
                ConvertData = "0 bytes"
            Case 1 To 1024
                ConvertData = Trim(Str(Int(F))) & " bytes"
            Case 1025 To 1048576
                ConvertData = Trim(Format(F / 1024, "###0.00")) & " KB"
            Case Is > 1048576
                ConvertData = Trim(Format(F / 1048576, "###0.00")) & " MB"
        End Select
    End Function
	''' <summary>
	''' Each tick does one of two things. While DNMailSending is set, it reports the e-mail outcome;
	''' otherwise it refreshes the clock, bars and system figures.
	''' </summary>
	Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	 Timer3.Tick

		Dim NowTime As Date
        NowTime = Now
        If DNMailSending = True Then

            If DNMailSent = True Then
                DNOldMail = ""
            End If

            ' CountMailMessage counts the ticks the report has been shown; the test below ends the
            ' report on it.
            CountMailMessage = CountMailMessage + 1

            If DNMailSent = True Then
				Label12.ForeColor = System.Drawing.Color.SpringGreen
				' Each tick flips Label12 between the message and empty text, so the message
				' blinks. The first tick replaces the date with the message. Success is shown in
				' SpringGreen and failure in Black.
				If Label12.Text = "" Or Not Label12.Text = "E-mail sent" Then
					Label12.Text = "E-mail sent"
				Else
					If Not Label12.Text = "" And Label12.Text = "E-mail sent" Then
						Label12.Text = ""
					End If
				End If
			Else
				If DNMailSent = False Then
					Label12.ForeColor = System.Drawing.Color.Black
					If Label12.Text = "" Or Not Label12.Text = "E-mail sending error" Then
						Label12.Text = "E-mail sending error"
					Else
						If Not Label12.Text = "" And Label12.Text = "E-mail sending error" Then
							Label12.Text = ""
						End If
					End If
				End If
			End If

			' And binds tighter than Or, so this reads (sent and 60 ticks) or (failed and 120
			' ticks). A failure blinks for twice as many ticks as a success before the normal
			' display returns on the next tick.
			If DNMailSent = True And CountMailMessage = 60 Or DNMailSent = False And _
			 CountMailMessage = 120 Then
				DNMailSending = False
			End If

		Else
            ' Label12 is rewritten only when the current time differs from OldTime, the time last
            ' written.
            If Not OldTime = NowTime Then

                Label12.Text = Format(Now, "ddd dd MMM yyyy - HH:mm:ss")
                OldTime = NowTime
            End If

            ' Restores the gold text after the mail report changed it to green or black.
            Label12.ForeColor = System.Drawing.Color.Gold

            ' The bands match those in InitSettings. Here they are read from the bar's Value
            ' before the lines below assign the new one, so the color follows the value from the
            ' previous tick.
            PB1bis.Gradient_Fill_1 = DNCol(DBPB1Color, 1)

            If DBPB1ColorType = 1 Then
                If PB1bis.Value < 33 Then
                    PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 2)
                ElseIf PB1bis.Value >= 33 And PB1bis.Value < 66 Then 
                    PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 3)
                ElseIf PB1bis.Value >= 66 And PB1bis.Value < 85 Then 
                    PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 4)
                ElseIf PB1bis.Value >= 85 Then 
                    PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 5)
                End If
            Else
                PB1bis.Gradient_Fill_2 = DNCol(DBPB1Color, 1)
            End If

            PB2bis.Gradient_Fill_1 = DNCol(DBPB2Color, 1)

            If DBPB2ColorType = 1 Then
                If PB2bis.Value < 33 Then
                    PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 2)
                ElseIf PB2bis.Value >= 33 And PB2bis.Value < 66 Then 
                    PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 3)
                ElseIf PB2bis.Value >= 66 And PB2bis.Value < 85 Then 
                    PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 4)
                ElseIf PB2bis.Value >= 85 Then 
                    PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 5)
                End If
            Else
                PB2bis.Gradient_Fill_2 = DNCol(DBPB2Color, 1)
            End If

            PB3bis.Gradient_Fill_1 = DNCol(DBPB3Color, 1)

            If DBPB3ColorType = 1 Then
                PB3bis.Gradient_Fill_2 = DNCol(DBPB3Color, 2)
            End If
            If DBPB3ColorType = 2 Then
                PB3bis.Gradient_Fill_2 = DNCol(DBPB3Color, 1)
            End If


            Label28.Text = CStr(DBPB1Val) & "%"
			PB1bis.Value = DBPB1Val
			PB1bis.Increment(0)

			Label38.Text = CStr(DBPB2Val) & "%"
			PB2bis.Value = DBPB2Val
			PB2bis.Increment(0)

			Label40.Text = CStr(DBPB3Val) & "%"
			PB3bis.Value = DBPB3Val
			PB3bis.Increment(0)

			' The memory sizes go through ConvertData, so these labels move between bytes, KB and
			' MB as the values change.
			Label37.Text = ConvertData(TotRAM)
			Label41.Text = ConvertData(TotRAMFree)
			Label46.Text = CStr(TotProcss)
			Label39.Text = CPUVers

			Label43.Text = WinNam & vbNewLine & WinVers

			LbDotMatrix1.Text = Format(Now, "HH:mm:ss")
			LbDotMatrix2.Text = Format(Now, "dd MMMM yyyy")
			LbDotMatrix2.Left = (Panel1.Width - LbDotMatrix2.Width) / 2
			' DoEvents lets the repaints from these updates run before the tick returns.
			System.Windows.Forms.Application.DoEvents()

		End If
	End Sub
End Class
