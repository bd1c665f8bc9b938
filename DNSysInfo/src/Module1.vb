''' <summary>
''' The program's start, its shared state and settings, and the helpers that the forms share.
''' </summary>
Module Module1

#Region " Settings (DNSysinfo\Options) "

    Public DNSaveSettings As Boolean
    Public DNDisplayTips As Boolean
    Public DNRunAtStar As Boolean
    Public DNOnTop As Boolean = True
    Public DNLCDMode As Boolean
    Public DNShowPerc1 As Boolean
    Public DNShowPerc2 As Boolean
    Public DNPosLocked As Boolean
    Public DNPosL As Integer
    Public DNPosT As Integer
    Public DNAutoHideLogo As Boolean
    Public DNDelayAutoHideLogo As Integer
    Public DNSmmothHide As Boolean
    Public DNHideSpeed As String
    ''' <summary>
    ''' Seconds between two readings, 0.25 to 15.
    ''' </summary>
    Public DNDelayRefresh As Double
    Public DNForm1Visible As Boolean
    Public DNFormShowStat As Boolean
    Public DNDureeMess As Integer
    Public DNAutoAlertIfHidden As Boolean
    Public DNAlActiveHigh As Boolean
    Public DNAlActiveLow As Boolean
    Public DNAlTimeCount As Boolean
    Public DNAlActiveTime As Integer
    Public DNAlCpuHigh As Integer
    Public DNAlRamHigh As Integer
    Public DNAlCpuLow As Integer
    Public DNAlRamLow As Integer
    Public DNAlHighConditionAnd As Boolean
    Public DNAlLowConditionAnd As Boolean
    Public DNAlPosL As Integer
    Public DNAlPosT As Integer
    Public DNUpdateAuto As Boolean
    Public DNUpdateAlert As Boolean
    ''' <summary>
    ''' Daily time of the update check, "HH:mm".
    ''' </summary>
    Public DNUpdateTime As String
    Public NewVersion As Boolean
    Public XtendStatusVisible As Boolean
    Public DNAppendToLog As Boolean
    Public DNAppendToLogFullName As String
    Public DNAppendToLogPath As String
    ''' <summary>
    ''' Packed ARGB colours, as Color.ToArgb gives them.
    ''' </summary>
    Public DNBackground As Integer
    Public DNBarsColor As Integer
    Public DNBarsFontColor As Integer
    Public DBPB1Color As Integer
    Public DBPB2Color As Integer
    Public DBPB3Color As Integer
    Public DBPB1ColorType As Integer
    Public DBPB2ColorType As Integer
    Public DBPB3ColorType As Integer
    Public UserAcceptEula As Boolean
    Public OldVersion As String
    ''' <summary>
    ''' The e-mail settings of Form3; "reset all settings" keeps them.
    ''' </summary>
    Public DNMailAddress As String
    Public DNMailSmtp As String

#End Region

#Region " Shared state "

    ''' <summary>
    ''' Colour rows 1 to 9, shades 1 to 5: see DefColors.
    ''' </summary>
    Public DNCol(9, 5) As Color
    Public DNColNames() As String = {"", "Blue", "Red", "Yellow", "Green", "User Def 1", "User Def 2", "User Def 3"}

    ''' <summary>
    ''' Timer1's interval in ms. It starts at ForStartMilliseconds, a valid interval, until Timer3
    ''' computes it from DNDelayRefresh.
    ''' </summary>
    Public Const ForStartMilliseconds As Integer = 1000
    Public ForMilliseconds As Integer = ForStartMilliseconds

    ''' <summary>
    ''' The last readings, in % (CPU, RAM, page file), and the memory figures in bytes.
    ''' </summary>
    Public DBPB1Val As Integer
    Public DBPB2Val As Integer
    Public DBPB3Val As Integer
    Public TotRAM As Long
    Public TotRAMFree As Long
    Public TotProcss As Integer
    Public CPUVers As String
    Public WinNam As String
    Public WinVers As String

    Public DNAlreadyRun As Boolean
    Public InitializingDN As Boolean
    Public ResetAsk As Boolean
    Public DNForm2Visible As Boolean
    Public DNFrmSettingsCVisible As Boolean
    Public DNForm1RClick As Boolean
    Public DNHidden As Boolean
    ''' <summary>
    ''' True while the display has its full height.
    ''' </summary>
    Public DNRightSize As Boolean = True
    Public DNDefaultPosPB1 As Integer
    Public DNDefaultPosPB2 As Integer
    Public DNDefaultPosPB3 As Integer
    Public DNDefaultSizeForm1 As Integer
    Public DNLastTimeUsed As Date = Now
    Public DNInactivity As Long

    Public DNMessageType As Integer
    Public DNMessDisplayed As Boolean
    Public DNDrawingAlert As Boolean
    Public DNAlertDisplayed As Boolean
    Public DNAlertClose As Boolean
    Public DNAlTimeElapsed As Integer

    Public Recording As Boolean
    Public RecChanged As Boolean
    Public PreRecChanged As Boolean

    Public DNMailSending As Boolean
    Public DNMailSent As Boolean
    ''' <summary>
    ''' A message that could not be sent; Form3 offers it again.
    ''' </summary>
    Public DNOldMail As String = ""

#End Region

    Public Sub Main()
        LoadSettings()
        Application.Run(New Form1())
    End Sub

    ''' <summary>
    ''' Reads back every setting that the forms store with SaveSetting.
    ''' </summary>
    Public Sub LoadSettings()
        DNSaveSettings = GetSetting("DNSysinfo", "Options", "DNSaveSettings", True)
        DNDisplayTips = GetSetting("DNSysinfo", "Options", "DNDisplayTips", True)
        DNRunAtStar = GetSetting("DNSysinfo", "Options", "DNRunAtStar", True)
        DNLCDMode = GetSetting("DNSysinfo", "Options", "DNLCDMode", False)
        DNShowPerc1 = GetSetting("DNSysinfo", "Options", "DNShowPerc1", True)
        DNShowPerc2 = GetSetting("DNSysinfo", "Options", "DNShowPerc2", True)
        DNPosLocked = GetSetting("DNSysinfo", "Options", "DNPosLocked", False)
        DNAutoHideLogo = GetSetting("DNSysinfo", "Options", "DNAutoHideLogo", True)
        DNDelayAutoHideLogo = GetSetting("DNSysinfo", "Options", "DNDelayAutoHideLogo", 30)
        DNSmmothHide = GetSetting("DNSysinfo", "Options", "DNSmmothHide", True)
        DNHideSpeed = GetSetting("DNSysinfo", "Options", "DNHideSpeed", "Normal")
        DNDelayRefresh = GetSetting("DNSysinfo", "Options", "DNDelayRefresh", 1)
        DNForm1Visible = GetSetting("DNSysinfo", "Options", "DNForm1Visible", True)
        DNFormShowStat = GetSetting("DNSysinfo", "Options", "DNFormShowStat", False)
        DNDureeMess = GetSetting("DNSysinfo", "Options", "DNDureeMess", 5)
        DNAutoAlertIfHidden = GetSetting("DNSysinfo", "Options", "DNAutoAlertIfHidden", True)
        DNAlActiveHigh = GetSetting("DNSysinfo", "Options", "DNAlActiveHigh", True)
        DNAlActiveLow = GetSetting("DNSysinfo", "Options", "DNAlActiveLow", True)
        DNAlTimeCount = GetSetting("DNSysinfo", "Options", "DNAlTimeCount", True)
        DNAlActiveTime = GetSetting("DNSysinfo", "Options", "DNAlActiveTime", 5)
        DNAlCpuHigh = GetSetting("DNSysinfo", "Options", "DNAlCpuHigh", 90)
        DNAlRamHigh = GetSetting("DNSysinfo", "Options", "DNAlRamHigh", 90)
        DNAlCpuLow = GetSetting("DNSysinfo", "Options", "DNAlCpuLow", 50)
        DNAlRamLow = GetSetting("DNSysinfo", "Options", "DNAlRamLow", 50)
        DNAlHighConditionAnd = GetSetting("DNSysinfo", "Options", "DNAlHighConditionAnd", False)
        DNAlLowConditionAnd = GetSetting("DNSysinfo", "Options", "DNAlLowConditionAnd", True)
        DNUpdateAuto = GetSetting("DNSysinfo", "Options", "DNUpdateAuto", False)
        DNUpdateAlert = GetSetting("DNSysinfo", "Options", "DNUpdateAlert", False)
        DNUpdateTime = GetSetting("DNSysinfo", "Options", "DNUpdateTime", "00:00")
        NewVersion = GetSetting("DNSysinfo", "Options", "NewVersion", False)
        XtendStatusVisible = GetSetting("DNSysinfo", "Options", "XtendStatusVisible", False)
        DNAppendToLog = GetSetting("DNSysinfo", "Options", "DNAppendToLog", False)
        DNAppendToLogFullName = GetSetting("DNSysinfo", "Options", "DNAppendToLogFullName", "")
        DNAppendToLogPath = GetSetting("DNSysinfo", "Options", "DNAppendToLogPath", "")
        DNBackground = GetSetting("DNSysinfo", "Options", "DNBackground", Color.CadetBlue.ToArgb())
        DNBarsColor = GetSetting("DNSysinfo", "Options", "DNBarsColor", Color.Gray.ToArgb())
        DNBarsFontColor = GetSetting("DNSysinfo", "Options", "DNBarsFontColor", Color.AliceBlue.ToArgb())
        DNMailAddress = GetSetting("DNSysinfo", "Options", "DNMailAddress", "")
        DNMailSmtp = GetSetting("DNSysinfo", "Options", "DNMailSmtp", "")
    End Sub

    ''' <summary>
    ''' Fills DNCol. Rows 1 to 4 are the fixed Blue, Red, Yellow and Green: shade 1 is the bar's
    ''' first colour, shades 2 to 5 its end colour for a load under 33, 33-65, 66-84 and 85 or more.
    ''' Rows 5 to 7 (User Def 1-3, default the fixed rows 1-3) and rows 8 and 9 (LED colour and
    ''' shadow) come from the settings DNCol&lt;row&gt;-&lt;shade&gt;.
    ''' </summary>
    Public Sub DefColors()
        Dim fixedRows As Color(,) = {
            {Color.LightSkyBlue, Color.DeepSkyBlue, Color.DodgerBlue, Color.RoyalBlue, Color.MediumBlue},
            {Color.LightSalmon, Color.Salmon, Color.IndianRed, Color.Firebrick, Color.DarkRed},
            {Color.LemonChiffon, Color.Khaki, Color.Gold, Color.Orange, Color.DarkOrange},
            {Color.SpringGreen, Color.SeaGreen, Color.ForestGreen, Color.Green, Color.DarkGreen}}
        Dim ledRows As Color(,) = {{Color.Red, Color.DarkRed}, {Color.Cyan, Color.MediumBlue}}
        Dim row, shade As Integer
        For row = 1 To 9
            For shade = 1 To 5
                If row <= 4 Then
                    DNCol(row, shade) = fixedRows(row - 1, shade - 1)
                ElseIf row <= 7 Then
                    DNCol(row, shade) = Color.FromArgb(GetSetting("DNSysinfo", "Options", "DNCol" & row & "-" & shade, DNCol(row - 4, shade).ToArgb()))
                ElseIf shade <= 2 Then
                    DNCol(row, shade) = Color.FromArgb(GetSetting("DNSysinfo", "Options", "DNCol" & row & "-" & shade, ledRows(row - 8, shade - 1).ToArgb()))
                End If
            Next shade
        Next row
    End Sub

    ''' <summary>
    ''' Records the licence choice; an agreement is stored with the version it was given for.
    ''' </summary>
    Public Sub EulaAgree(ByVal Agree As Boolean)
        UserAcceptEula = Agree
        SaveSetting("DNSysinfo", "Options", "UserAcceptEula", Agree)
        If Agree Then
            OldVersion = Application.ProductVersion
            SaveSetting("DNSysinfo", "Options", "OldVersion", OldVersion)
        End If
    End Sub

    ''' <summary>
    ''' Sets DNAlreadyRun when another process named in the pid file still runs, else writes this
    ''' process's id there. A pid file works across processes under Mono too, where a named mutex
    ''' and a process-name search do not.
    ''' </summary>
    Public Sub PrevInstance()
        Dim PidFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "QUANEDEX Sys Info." & Environment.UserName & ".pid")
        Dim Own As Process = Process.GetCurrentProcess()
        Try
            If Process.GetProcessById(CInt(IO.File.ReadAllText(PidFile))).Id <> Own.Id Then
                DNAlreadyRun = True
                Exit Sub
            End If
        Catch
        End Try
        IO.File.WriteAllText(PidFile, CStr(Own.Id))
    End Sub

    ''' <summary>
    ''' Adds the program to the current user's Run key when DNRunAtStar is on, removes it when off.
    ''' </summary>
    Public Sub AddVZToReg()
        Dim RunKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If DNRunAtStar = True Then
            RunKey.SetValue("QUANEDEX Sys Info", """" & Application.ExecutablePath & """")
        Else
            RunKey.DeleteValue("QUANEDEX Sys Info", False)
        End If
        RunKey.Close()
    End Sub

End Module
