Partial Class Form7
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._PerfDetail_3 = New System.Windows.Forms.RadioButton
		Me._PerfDetail_2 = New System.Windows.Forms.RadioButton
		Me._PerfDetail_1 = New System.Windows.Forms.RadioButton
		Me._PerfDetail_0 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.cmdAddCounter = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.PerfDetail = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.StatusBar1 = New System.Windows.Forms.StatusBar
		Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
		CType(Me.PerfDetail, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_PerfDetail_3
		'
		Me._PerfDetail_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._PerfDetail_3.BackColor = System.Drawing.SystemColors.Control
		Me._PerfDetail_3.Checked = True
		Me._PerfDetail_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._PerfDetail_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me._PerfDetail_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PerfDetail_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PerfDetail.SetIndex(Me._PerfDetail_3, CType(3, Short))
		Me._PerfDetail_3.Location = New System.Drawing.Point(408, 80)
		Me._PerfDetail_3.Name = "_PerfDetail_3"
		Me._PerfDetail_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PerfDetail_3.Size = New System.Drawing.Size(100, 17)
		Me._PerfDetail_3.TabIndex = 5
		Me._PerfDetail_3.TabStop = True
		Me._PerfDetail_3.Text = "Wizard"
		'
		'_PerfDetail_2
		'
		Me._PerfDetail_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._PerfDetail_2.BackColor = System.Drawing.SystemColors.Control
		Me._PerfDetail_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._PerfDetail_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me._PerfDetail_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PerfDetail_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PerfDetail.SetIndex(Me._PerfDetail_2, CType(2, Short))
		Me._PerfDetail_2.Location = New System.Drawing.Point(408, 64)
		Me._PerfDetail_2.Name = "_PerfDetail_2"
		Me._PerfDetail_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PerfDetail_2.Size = New System.Drawing.Size(100, 17)
		Me._PerfDetail_2.TabIndex = 4
		Me._PerfDetail_2.TabStop = True
		Me._PerfDetail_2.Text = "Expert"
		'
		'_PerfDetail_1
		'
		Me._PerfDetail_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._PerfDetail_1.BackColor = System.Drawing.SystemColors.Control
		Me._PerfDetail_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._PerfDetail_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me._PerfDetail_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PerfDetail_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PerfDetail.SetIndex(Me._PerfDetail_1, CType(1, Short))
		Me._PerfDetail_1.Location = New System.Drawing.Point(408, 48)
		Me._PerfDetail_1.Name = "_PerfDetail_1"
		Me._PerfDetail_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PerfDetail_1.Size = New System.Drawing.Size(100, 17)
		Me._PerfDetail_1.TabIndex = 3
		Me._PerfDetail_1.TabStop = True
		Me._PerfDetail_1.Text = "Advanced"
		'
		'_PerfDetail_0
		'
		Me._PerfDetail_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._PerfDetail_0.BackColor = System.Drawing.SystemColors.Control
		Me._PerfDetail_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._PerfDetail_0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me._PerfDetail_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PerfDetail_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PerfDetail.SetIndex(Me._PerfDetail_0, CType(0, Short))
		Me._PerfDetail_0.Location = New System.Drawing.Point(408, 32)
		Me._PerfDetail_0.Name = "_PerfDetail_0"
		Me._PerfDetail_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PerfDetail_0.Size = New System.Drawing.Size(100, 17)
		Me._PerfDetail_0.TabIndex = 2
		Me._PerfDetail_0.TabStop = True
		Me._PerfDetail_0.Text = "Novice"
		'
		'Frame1
		'
		Me.Frame1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(392, 14)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(124, 92)
		Me.Frame1.TabIndex = 6
		Me.Frame1.TabStop = False
		'
		'cmdAddCounter
		'
		Me.cmdAddCounter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdAddCounter.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAddCounter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAddCounter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmdAddCounter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAddCounter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAddCounter.Location = New System.Drawing.Point(392, 108)
		Me.cmdAddCounter.Name = "cmdAddCounter"
		Me.cmdAddCounter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAddCounter.Size = New System.Drawing.Size(124, 33)
		Me.cmdAddCounter.TabIndex = 1
		Me.cmdAddCounter.Text = "Add Counter"
		Me.cmdAddCounter.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Timer1
		'
		Me.Timer1.Interval = 1000
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(36, 64)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(36, 16)
		Me.Label1.TabIndex = 0
		'
		'TextBox1
		'
		Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(4, 20)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.TextBox1.Size = New System.Drawing.Size(384, 208)
		Me.TextBox1.TabIndex = 7
		Me.TextBox1.Text = ""
		'
		'Label7
		'
		Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label7.BackColor = System.Drawing.Color.SteelBlue
		Me.Label7.ForeColor = System.Drawing.Color.LightCyan
		Me.Label7.Location = New System.Drawing.Point(4, 4)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(384, 16)
		Me.Label7.TabIndex = 35
		Me.Label7.Text = "Active Counters"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2
		'
		Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label2.BackColor = System.Drawing.Color.SteelBlue
		Me.Label2.ForeColor = System.Drawing.Color.LightCyan
		Me.Label2.Location = New System.Drawing.Point(392, 4)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(123, 16)
		Me.Label2.TabIndex = 36
		Me.Label2.Text = "Detail Level"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Button1
		'
		Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(392, 196)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(124, 33)
		Me.Button1.TabIndex = 37
		Me.Button1.Text = "Close"
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'TextBox2
		'
		Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextBox2.Location = New System.Drawing.Point(1472, 4)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(8, 21)
		Me.TextBox2.TabIndex = 0
		Me.TextBox2.Text = ""
		'
		'StatusBar1
		'
		Me.StatusBar1.Location = New System.Drawing.Point(0, 235)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
		Me.StatusBar1.ShowPanels = True
		Me.StatusBar1.Size = New System.Drawing.Size(520, 22)
		Me.StatusBar1.TabIndex = 38
		'
		'StatusBarPanel1
		'
		Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
		Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
		Me.StatusBarPanel1.Text = "Thanks to Alex Morgan"
		Me.StatusBarPanel1.Width = 504
		'
		'Form7
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(520, 257)
		Me.ControlBox = False
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.TextBox2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me._PerfDetail_3)
		Me.Controls.Add(Me._PerfDetail_2)
		Me.Controls.Add(Me._PerfDetail_1)
		Me.Controls.Add(Me._PerfDetail_0)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdAddCounter)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(163, 101)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(528, 284)
		Me.Name = "Form7"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "QUANEDEX Sys Info - Advanced Counters"
		Me.TopMost = True
		CType(Me.PerfDetail, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents _PerfDetail_3 As System.Windows.Forms.RadioButton
	Public WithEvents _PerfDetail_2 As System.Windows.Forms.RadioButton
	Public WithEvents _PerfDetail_1 As System.Windows.Forms.RadioButton
	Public WithEvents _PerfDetail_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdAddCounter As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents PerfDetail As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
	Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
#End Region 
End Class
