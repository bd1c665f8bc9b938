' Shows a small pop-up window that fades in, sets its caption, colour and text from the shared
' DNMessageType value, and then fades out and closes itself. Load places it at the saved position
' and starts Timer1, which raises opacity to 0.95; for type 2 it then starts Timer4 to blink the
' alert picture. Timer2, used only by types 2 and 5, refreshes the usage text on each tick and
' decides when to start Timer3, which fades the window out and closes it. Clicks on most controls
' stop Timer2 and start that fade at once. The shared DNDrawingAlert flag is set while the window
' is fading so that dragging by Label6 is ignored, and a drag sets MovingAl so that the fade-out
' pauses.
Partial Public Class Form5
    Dim FadeInOpacity As Integer
    Dim DureeMess As Integer = 0
    ''' <summary>
    ''' Timer3 counts this down from 95 by one per tick, and opacity is this value divided by 100.
    ''' </summary>
    Dim FadeOutOpacity As Integer = 95 'close counter
    ''' <summary>
    ''' True while Label6 is being dragged; Timer3 skips its ticks so the window does not fade
    ''' during a drag.
    ''' </summary>
    Private MovingAl As Boolean = False
    ''' <summary>
    ''' Holds the negated press point inside Label6; it is added to the screen cursor position to
    ''' place the window while dragging.
    ''' </summary>
    Dim mouseOffset As Point
    Dim isMouseDown As Boolean = False

    ''' <summary>
    ''' Sets DNDrawingAlert so that dragging is refused until the fade-in has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call 

        DNDrawingAlert = True
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When no saved value exists, the position defaults to 1,1.
        DNAlPosL = GetSetting("DNSysinfo", "Options", "DNAlPosL", 1)
        DNAlPosT = GetSetting("DNSysinfo", "Options", "DNAlPosT", 1)

        Me.Left = DNAlPosL
        Me.Top = DNAlPosT

        Label1.Visible = True
        ' Types 1, 3 and 4 do not start Timer2, so those windows fade out only when clicked; types
        ' 3 and 4 keep Label1's existing text.
        Select Case DNMessageType
            Case 1
                Label6.Text = "QUANEDEX Sys Info Message"
                Label1.ForeColor = Color.Firebrick
                Label1.Text = "An update is available" & vbCrLf & "Check on" & vbCrLf & "http://updates.example/"
            Case 2
                Label6.Text = "QUANEDEX Sys Info Alert"
                Label1.ForeColor = Color.Gold
                PictureBox2.Visible = True 'Alert Sign
                Dim Usage As String = "CPU Usage: " & CStr(DBPB1Val) & "%" & vbCrLf & "RAM Usage: " & CStr(DBPB2Val) & "%" & vbCrLf & "PF Usage: " & CStr(DBPB3Val) & "%" & vbCrLf
                Label1.Text = Usage
                Timer2.Enabled = True
            Case 3
                Label6.Text = "QUANEDEX Sys Info Alert"
                Label1.ForeColor = Color.PowderBlue
            Case 4
                Label6.Text = "QUANEDEX Sys Info Alert"
                Label1.ForeColor = Color.PowderBlue
            Case 5
                Label6.Text = "QUANEDEX Sys Info Status"
                Label1.ForeColor = Color.PowderBlue
                Dim Usage As String = "CPU Usage: " & CStr(DBPB1Val) & "%" & vbCrLf & "RAM Usage: " & CStr(DBPB2Val) & "%" & vbCrLf & "PF Usage: " & CStr(DBPB3Val) & "%" & vbCrLf
                Label1.Text = Usage
                Timer2.Enabled = True
        End Select

        If DNDisplayTips = True Then
            ToolTip1.Active = True
        ElseIf DNDisplayTips = False Then
            ToolTip1.Active = False
        End If

        ' The window starts fully transparent, and Timer1 adds one percent of opacity per tick.
        FadeInOpacity = 0
        Timer1.Enabled = True

        Application.DoEvents()
    End Sub

    Private Sub Form5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    Private Sub Label1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    Private Sub Label6_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Timer2.Enabled = False
        Timer3.Enabled = True

        ' Only one settings dialog may be open at a time, but the click still starts the fade-out
        ' above.
        If DNFrmSettingsCVisible = True Then Exit Sub
        On Error GoTo EndRClick

        DNFrmSettingsCVisible = True
        DNForm2Visible = True
        InitializingDN = True

        Dim FrmSettings As New Form2()
        FrmSettings.ShowDialog()

        DNForm2Visible = False
        DNFrmSettingsCVisible = False
        Exit Sub

' An error while opening the dialog clears both visibility flags, resets InitializingDN and
' records DNLastTimeUsed.
EndRClick:
        DNForm2Visible = False
        DNFrmSettingsCVisible = False
        DNLastTimeUsed = Now
        InitializingDN = False
        Exit Sub
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        FadeInOpacity += 1
        Opacity = FadeInOpacity / 100
        Application.DoEvents()

        ' The fade-in stops at exactly 95, so the window peaks at 0.95 opacity after 95 ticks;
        ' dragging is then allowed, and type 2 starts blinking its alert sign.
        If FadeInOpacity = 95 Then
            Timer1.Enabled = False
            If DNMessageType = 2 Then
                Timer4.Enabled = True
            End If

            DNDrawingAlert = False
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        DureeMess += 1
        Application.DoEvents()
        Dim Usage As String = "CPU Usage: " & CStr(DBPB1Val) & "%" & vbCrLf & "RAM Usage: " & CStr(DBPB2Val) & "%" & vbCrLf & "PF Usage: " & CStr(DBPB3Val) & "%" & vbCrLf
        Label1.Text = Usage

        ' Types other than 2 fade out once DureeMess passes DNDureeMess or any of DNForm2Visible,
        ' DNForm1RClick or DNAlertClose is set. Type 2 follows the same rule only when
        ' DNAlActiveLow is False; when it is True, only DNAlertClose ends the alert. For example,
        ' with DNDureeMess at 5 a type 2 alert with DNAlActiveLow True stays up after the sixth
        ' tick.
        If DNMessageType <> 2 And (DureeMess > DNDureeMess Or DNForm2Visible Or DNForm1RClick Or DNAlertClose) Then
            Timer2.Enabled = False
            Timer3.Enabled = True
        ElseIf DNMessageType = 2 And DNAlActiveLow = False And (DureeMess > DNDureeMess Or DNForm2Visible Or DNForm1RClick Or DNAlertClose) Then
            Timer2.Enabled = False
            Timer3.Enabled = True
        ElseIf DNMessageType = 2 And DNAlertClose Then
            Timer2.Enabled = False
            Timer3.Enabled = True
        End If
    End Sub

    Private Sub Form5_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Timer2.Enabled = False
        Timer3.Enabled = False
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' A drag in progress freezes the fade-out until MouseUp clears MovingAl.
        If MovingAl = True Then Exit Sub

        DNDrawingAlert = True

        FadeOutOpacity -= 1
        Opacity = FadeOutOpacity / 100
        Application.DoEvents()
        ' Going from 95 down to 1 takes 94 ticks; Timer4 is stopped as well, so the blinking ends
        ' with the window.
        If FadeOutOpacity <= 1 Then
            Timer3.Enabled = False
            Timer4.Enabled = False
            DNDrawingAlert = False
            Me.Close()
        End If
    End Sub

    Private Sub Form5_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Timer2.Enabled = False
        Timer3.Enabled = False
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' The sign stays hidden for 500 ms and shown for 750 ms, which gives an uneven blink.
        If PictureBox2.Visible = True Then
            PictureBox2.Visible = False
            Timer4.Interval = 500
        ElseIf PictureBox2.Visible = False Then
            PictureBox2.Visible = True
            Timer4.Interval = 750
        End If
    End Sub

    Private Sub Label6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseDown
        ' Dragging is refused while the window is fading in or out.
        If DNDrawingAlert = True Then Exit Sub

        If e.Button = MouseButtons.Left Then
            Application.DoEvents()

            MovingAl = True

            mouseOffset = New Point(-e.X, -e.Y)

            isMouseDown = True

        End If
    End Sub

    Private Sub Label6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove
        If DNDrawingAlert = True Then Exit Sub

        If isMouseDown Then

            MovingAl = True
            Dim mousePos As Point

            mousePos = Control.MousePosition

            ' For example, a press at (10,4) in Label6 with the cursor later at screen point
            ' (500,300) moves the window to (490,296).
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)

            Me.Location = mousePos
            Application.DoEvents()
        End If
    End Sub

    Private Sub Label6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseUp
        If DNDrawingAlert = True Then Exit Sub

        isMouseDown = False
        ' The new position is stored only when DNSaveSettings is on, and Load reads it back the
        ' next time the window opens.
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlPosL", Left)
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DNAlPosT", Top)

        ' Clearing MovingAl lets a pending fade-out resume.
        MovingAl = False
    End Sub
End Class
