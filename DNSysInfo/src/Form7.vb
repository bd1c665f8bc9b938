' Displays live system performance counter values in a text box, read through PDH query handles.
' On load, one query is opened in hQuery, four default counters are added, the values are shown
' once and the timer is started. Each tick collects fresh data and rebuilds the text. The add
' button opens the counter browser at the detail level picked by the option buttons and appends
' the chosen path. Closing stops the timer before releasing the query.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Friend Class Form7
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' The default instance is set here only when DefInstance is doing the construction, or
		' when this form's type is the assembly's entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Form7
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Form7
		Get
			' A missing or disposed instance is rebuilt, and the flag lets the constructor claim
			' it as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form7()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Dim hQuery As Integer '-- handle to PDH query object
	Private Structure CounterInfo
		Dim hCounter As Integer
		Dim strName As String
	End Structure 
	
	''' <summary>
	''' 100 slots, 0 to 99, to start, one more for each counter added past them; currentCounterIdx
	''' is the number filled so far and the next free slot.
	''' </summary>
	Private Counters(99) As CounterInfo
	Dim currentCounterIdx As Integer
	Dim iPerformanceDetail As PERF_DETAIL
	''' <summary>
	''' The hQuery parameter shadows the form's field, so callers pass the query explicitly.
	''' </summary>
	Public Sub AddCounter(ByRef strCounterName As String, ByRef hQuery As Integer)
		Dim pdhStatus As PDH_STATUS
		
		' The array grows one slot at a time, e.g. the 101st counter has index 100 > 99, so the
		' array becomes 0..100.
		If currentCounterIdx > UBound(Counters) Then ReDim Preserve Counters(currentCounterIdx)
		' PDH writes the new counter handle straight into the slot through the ByRef argument.
		pdhStatus = PdhVbAddCounter(hQuery, strCounterName, Counters(currentCounterIdx).hCounter)
		Counters(currentCounterIdx).strName = strCounterName
		currentCounterIdx = currentCounterIdx + 1
	End Sub
	
	Private Sub UpdateValues()
		Dim dblcounterValue As Double
		Dim i As Integer
		Dim pdhCounterStatus As Integer
		Dim strLabelText As String
		' One collect per refresh feeds every counter read below.
		PdhCollectQueryData(hQuery)
		For i = 0 To currentCounterIdx - 1
			
			dblcounterValue = PdhVbGetDoubleCounterValue(Counters(i).hCounter, pdhCounterStatus)
			
			' Counters with any other status are left out, so their line vanishes until data is
			' valid again.
			If pdhCounterStatus = PDH_STATUS.PDH_CSTATUS_VALID_DATA Or pdhCounterStatus = PDH_STATUS.PDH_CSTATUS_NEW_DATA Then
				' Format "0" rounds to a whole number, e.g. 12.6 shows as 13; lines end in CR LF.
				strLabelText = strLabelText & Counters(i).strName & " = " & VB6.Format(dblcounterValue, "0") & vbCr & vbLf
			End If
			
		Next i
		TextBox1.Text = strLabelText
	End Sub
	Private Sub form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim PdhStatus As PDH_STATUS
		' Resetting to zero makes the four defaults fill slots 0 to 3.
		currentCounterIdx = 0
		
		' Open the PDH query object
		PdhStatus = PdhOpenQuery(0, 1, hQuery)
		' Any status other than valid data shows a message, and End stops the whole program.
		If Not PdhStatus = PDH_STATUS.PDH_CSTATUS_VALID_DATA Then
			MsgBox("OpenQuery failed")
			End
		End If
		
		AddCounter("\Process(_total)\Thread Count", hQuery)
		AddCounter("\Memory\Committed Bytes", hQuery)
		AddCounter("\Processor(0)\% Processor Time", hQuery)
		AddCounter("\System\Context Switches/Sec", hQuery)
		
		UpdateValues()
		
		' Calling the handler directly sets the level from option 3, but only if that option is
		' already checked.
		PerfDetail_CheckedChanged(PerfDetail.Item(3), New System.EventArgs())
		Timer1.Enabled = True
		
	End Sub
	Private Sub form7_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		'Close query to free up memory
		Timer1.Enabled = False
		' The timer is stopped first so no tick reads from a closed query.
		PdhCloseQuery(hQuery)
	End Sub
	Private Sub cmdAddCounter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddCounter.Click
		Dim selectedItem As String
		Dim strLabelText As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString
		Dim nSize As Integer
		' The 256-character buffer matches the length passed to the browser below.
		strLabelText = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(256)
		TextBox2.Focus()
		' The form is hidden while the browser dialog is open.
		Me.Visible = False
		nSize = PdhVbGetOneCounterPath(strLabelText.Value, 256, iPerformanceDetail, "QUANEDEX Sys Info")
		Me.Visible = True
		' A zero size means no path came back, so nothing is added.
		If nSize = 0 Then
			Exit Sub
		End If
		' Only the first nSize characters hold the path; the rest of the buffer is padding.
		selectedItem = Microsoft.VisualBasic.Left(strLabelText.Value, nSize)
		AddCounter(selectedItem, hQuery)
		UpdateValues()
	End Sub
	Private Sub PerfDetail_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PerfDetail.CheckedChanged
		If eventSender.Checked Then
			' The control array index picks the level: 0 novice up to 3 wizard.
			Select Case PerfDetail.GetIndex(eventSender)
				Case 0
					iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_NOVICE
				Case 1
					iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_ADVANCED
				Case 2
					iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_EXPERT
				Case 3
					iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_WIZARD
			End Select
		End If
	End Sub
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		'This timer goes off once a second, forcing an update of each counter
		'in the text box
		UpdateValues()
	End Sub

    ''' <summary>
    ''' These handlers set the level on any change of state, checked or unchecked.
    ''' </summary>
    Private Sub _PerfDetail_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _PerfDetail_0.CheckedChanged
        TextBox2.Focus()
        iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_NOVICE
    End Sub
    Private Sub _PerfDetail_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _PerfDetail_1.CheckedChanged
        TextBox2.Focus()
        iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_ADVANCED
    End Sub
    Private Sub _PerfDetail_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _PerfDetail_2.CheckedChanged
        TextBox2.Focus()
        iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_EXPERT
    End Sub
    Private Sub _PerfDetail_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _PerfDetail_3.CheckedChanged
        TextBox2.Focus()
        iPerformanceDetail = PERF_DETAIL.PERF_DETAIL_WIZARD
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox2.Focus()
        ' Closing raises form7_Closed, which stops the timer and closes the query.
        Me.Close()
    End Sub

End Class
