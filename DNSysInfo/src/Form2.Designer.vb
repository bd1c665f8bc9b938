Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.DomainUpDown6 = New System.Windows.Forms.DomainUpDown()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.DomainUpDown5 = New System.Windows.Forms.DomainUpDown()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.DomainUpDown4 = New System.Windows.Forms.DomainUpDown()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LinkLabel40 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LbDotMatrix2 = New lbDotMatrix()
        Me.LbDotMatrix1 = New lbDotMatrix()
        Me.DomainUpDown3 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown2 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown1 = New System.Windows.Forms.DomainUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PB3bis = New Progress_Bar()
        Me.PB1bis = New Progress_Bar()
        Me.PB2bis = New Progress_Bar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LinkLabel17 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel19 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel20 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LinkLabel22 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel23 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel26 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel27 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel28 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel29 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel30 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel31 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel32 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel33 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel34 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel35 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel36 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel37 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel38 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel39 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel41 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel42 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel43 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel44 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel46 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel47 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel48 = New System.Windows.Forms.LinkLabel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ChkXP = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LbDotMatrix3 = New lbDotMatrix()
        Me.LbDotMatrix4 = New lbDotMatrix()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lblrfrsh = New System.Windows.Forms.Label()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.lstProc = New System.Windows.Forms.ListBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(728, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(20, 21)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "TextBox1"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(396, 612)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(188, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Text = "Submit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ToolTip1.SetToolTip(Me.Button1, "Close the settings window...")
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(284, 612)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 28)
        Me.Button2.TabIndex = 2
        Me.Button2.TabStop = False
        Me.Button2.Text = "Exit QUANEDEX Sys Info"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ToolTip1.SetToolTip(Me.Button2, "Close and exit QUANEDEX Sys Info")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.LinkLabel13)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 80)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton1.Location = New System.Drawing.Point(136, 36)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton1.TabIndex = 41
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Display LED Mode"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Display in LED mode...")
        '
        'RadioButton2
        '
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton2.Location = New System.Drawing.Point(136, 56)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(124, 17)
        Me.RadioButton2.TabIndex = 40
        Me.RadioButton2.Text = "Display Bars Mode"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Display in Bars mode...")
        '
        'LinkLabel13
        '
        Me.LinkLabel13.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel13.Location = New System.Drawing.Point(234, 8)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel13.TabIndex = 39
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Info"
        Me.LinkLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel13, "More Info about these settings")
        '
        'CheckBox5
        '
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox5.Location = New System.Drawing.Point(16, 56)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox5.TabIndex = 6
        Me.CheckBox5.TabStop = False
        Me.CheckBox5.Text = "Display Tips"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Display Tips on controls")
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox2.Location = New System.Drawing.Point(16, 36)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Save Settings"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Save all options changes")
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Run at Startup"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Launch QUANEDEX Sys Info at system start")
        '
        'CheckBox12
        '
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Enabled = False
        Me.CheckBox12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox12.Location = New System.Drawing.Point(752, 12)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox12.TabIndex = 7
        Me.CheckBox12.TabStop = False
        Me.CheckBox12.Text = "Always Visible"
        Me.ToolTip1.SetToolTip(Me.CheckBox12, "QUANEDEX Sys Info always on top")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 392)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Location = New System.Drawing.Point(8, 240)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(255, 140)
        Me.Panel7.TabIndex = 12
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.NumericUpDown7)
        Me.Panel8.Controls.Add(Me.CheckBox11)
        Me.Panel8.Controls.Add(Me.DomainUpDown6)
        Me.Panel8.Controls.Add(Me.LinkLabel10)
        Me.Panel8.Controls.Add(Me.DomainUpDown5)
        Me.Panel8.Controls.Add(Me.CheckBox10)
        Me.Panel8.Controls.Add(Me.Label24)
        Me.Panel8.Controls.Add(Me.NumericUpDown5)
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.NumericUpDown6)
        Me.Panel8.Controls.Add(Me.CheckBox9)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.NumericUpDown3)
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Controls.Add(Me.NumericUpDown4)
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(253, 138)
        Me.Panel8.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(195, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 16)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "seconds"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(142, 62)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(52, 14)
        Me.NumericUpDown7.TabIndex = 40
        Me.NumericUpDown7.TabStop = False
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown7, "Delay before displaying alert")
        Me.NumericUpDown7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox11
        '
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox11.Location = New System.Drawing.Point(16, 61)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox11.TabIndex = 39
        Me.CheckBox11.TabStop = False
        Me.CheckBox11.Text = "Only if more than..."
        Me.ToolTip1.SetToolTip(Me.CheckBox11, "Auto-display only if value(s) keep(s) that level during more than...")
        '
        'DomainUpDown6
        '
        Me.DomainUpDown6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DomainUpDown6.BackColor = System.Drawing.SystemColors.Control
        Me.DomainUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DomainUpDown6.Items.Add("And")
        Me.DomainUpDown6.Items.Add("Or")
        Me.DomainUpDown6.Location = New System.Drawing.Point(108, 112)
        Me.DomainUpDown6.Name = "DomainUpDown6"
        Me.DomainUpDown6.Size = New System.Drawing.Size(40, 14)
        Me.DomainUpDown6.TabIndex = 38
        Me.DomainUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown6, "Select the ""And"" or  ""Or"" modes as condition")
        Me.DomainUpDown6.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'LinkLabel10
        '
        Me.LinkLabel10.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel10.Location = New System.Drawing.Point(217, 0)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel10.TabIndex = 37
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Info"
        Me.LinkLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel10, "More Info about these settings")
        '
        'DomainUpDown5
        '
        Me.DomainUpDown5.BackColor = System.Drawing.SystemColors.Control
        Me.DomainUpDown5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DomainUpDown5.Items.Add("And")
        Me.DomainUpDown5.Items.Add("Or")
        Me.DomainUpDown5.Location = New System.Drawing.Point(108, 36)
        Me.DomainUpDown5.Name = "DomainUpDown5"
        Me.DomainUpDown5.Size = New System.Drawing.Size(40, 14)
        Me.DomainUpDown5.TabIndex = 36
        Me.DomainUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown5, "Select the ""And"" or  ""Or"" modes as condition")
        Me.DomainUpDown5.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'CheckBox10
        '
        Me.CheckBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox10.Location = New System.Drawing.Point(16, 88)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(216, 16)
        Me.CheckBox10.TabIndex = 16
        Me.CheckBox10.TabStop = False
        Me.CheckBox10.Text = "Auto Hide Only if lower or equal than..."
        Me.ToolTip1.SetToolTip(Me.CheckBox10, "Only Auto-hide QUANEDEX Sys Info if CPU and RAM are lower than...")
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.Location = New System.Drawing.Point(55, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 12)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "CPU (%)"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown5.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(7, 112)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(48, 14)
        Me.NumericUpDown5.TabIndex = 14
        Me.NumericUpDown5.TabStop = False
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.Location = New System.Drawing.Point(195, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 12)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "RAM (%)"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown6.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(142, 112)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(52, 14)
        Me.NumericUpDown6.TabIndex = 12
        Me.NumericUpDown6.TabStop = False
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox9
        '
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox9.Location = New System.Drawing.Point(16, 12)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox9.TabIndex = 11
        Me.CheckBox9.TabStop = False
        Me.CheckBox9.Text = "Display Alert if higher or equal than ..."
        Me.ToolTip1.SetToolTip(Me.CheckBox9, "Auto-display QUANEDEX Sys Alert if CPU or RAM are higher than...")
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(55, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 12)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "CPU (%)"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(7, 36)
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(48, 14)
        Me.NumericUpDown3.TabIndex = 9
        Me.NumericUpDown3.TabStop = False
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(195, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "RAM (%)"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(142, 36)
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(52, 14)
        Me.NumericUpDown4.TabIndex = 5
        Me.NumericUpDown4.TabStop = False
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(8, 128)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(255, 104)
        Me.Panel5.TabIndex = 11
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.Controls.Add(Me.CheckBox17)
        Me.Panel6.Controls.Add(Me.CheckBox16)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.NumericUpDown8)
        Me.Panel6.Controls.Add(Me.CheckBox15)
        Me.Panel6.Controls.Add(Me.LinkLabel12)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.NumericUpDown2)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.NumericUpDown1)
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(253, 102)
        Me.Panel6.TabIndex = 0
        '
        'CheckBox17
        '
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox17.Location = New System.Drawing.Point(16, 78)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox17.TabIndex = 44
        Me.CheckBox17.TabStop = False
        Me.CheckBox17.Text = "Auto Alert only if Display is hidden"
        Me.ToolTip1.SetToolTip(Me.CheckBox17, "Enable Auto-Display alert only if main display is hidden")
        '
        'CheckBox16
        '
        Me.CheckBox16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox16.Location = New System.Drawing.Point(16, 56)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox16.TabIndex = 43
        Me.CheckBox16.TabStop = False
        Me.CheckBox16.Text = "Display"
        Me.ToolTip1.SetToolTip(Me.CheckBox16, "Show/Hide main display...")
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(212, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(28, 16)
        Me.Label44.TabIndex = 42
        Me.Label44.Text = "sec"
        Me.ToolTip1.SetToolTip(Me.Label44, "Status display duration (in sec)...")
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(172, 57)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(36, 14)
        Me.NumericUpDown8.TabIndex = 41
        Me.NumericUpDown8.TabStop = False
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown8, "Status display duration...")
        Me.NumericUpDown8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox15
        '
        Me.CheckBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox15.Location = New System.Drawing.Point(80, 56)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox15.TabIndex = 39
        Me.CheckBox15.TabStop = False
        Me.CheckBox15.Text = "Show Status"
        Me.ToolTip1.SetToolTip(Me.CheckBox15, "Display Status on systray icon mouse moves...")
        '
        'LinkLabel12
        '
        Me.LinkLabel12.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel12.Location = New System.Drawing.Point(217, 0)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel12.TabIndex = 38
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Info"
        Me.LinkLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel12, "More Info about these settings")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(68, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Auto Hide Logo Delay (sec)"
        Me.ToolTip1.SetToolTip(Me.Label2, "Logo auto hidden after (in sec)...")
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(8, 12)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(56, 14)
        Me.NumericUpDown2.TabIndex = 9
        Me.NumericUpDown2.TabStop = False
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown2, "Logo auto hidden after (in sec)...")
        Me.NumericUpDown2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(68, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Refresh Rate (sec)"
        Me.ToolTip1.SetToolTip(Me.Label1, "Bar refresh rate (1 sec is best)...")
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.Control
        Me.NumericUpDown1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown1.DecimalPlaces = 2
        Me.NumericUpDown1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NumericUpDown1.Location = New System.Drawing.Point(8, 32)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(56, 14)
        Me.NumericUpDown1.TabIndex = 5
        Me.NumericUpDown1.TabStop = False
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Bar refresh rate (1 sec is best)...")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(8, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(255, 100)
        Me.Panel2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.LinkLabel11)
        Me.Panel3.Controls.Add(Me.DomainUpDown4)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton4)
        Me.Panel3.Controls.Add(Me.CheckBox8)
        Me.Panel3.Controls.Add(Me.CheckBox6)
        Me.Panel3.Controls.Add(Me.CheckBox4)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(253, 98)
        Me.Panel3.TabIndex = 0
        '
        'LinkLabel11
        '
        Me.LinkLabel11.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel11.Location = New System.Drawing.Point(217, 0)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel11.TabIndex = 38
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Info"
        Me.LinkLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel11, "More Info about these settings")
        '
        'DomainUpDown4
        '
        Me.DomainUpDown4.BackColor = System.Drawing.SystemColors.Control
        Me.DomainUpDown4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DomainUpDown4.Items.Add("Fast ++")
        Me.DomainUpDown4.Items.Add("Fast +")
        Me.DomainUpDown4.Items.Add("Fast")
        Me.DomainUpDown4.Items.Add("Normal")
        Me.DomainUpDown4.Items.Add("Slow")
        Me.DomainUpDown4.Items.Add("Slow +")
        Me.DomainUpDown4.Items.Add("Slow ++")
        Me.DomainUpDown4.Location = New System.Drawing.Point(181, 53)
        Me.DomainUpDown4.Name = "DomainUpDown4"
        Me.DomainUpDown4.Size = New System.Drawing.Size(64, 14)
        Me.DomainUpDown4.TabIndex = 35
        Me.DomainUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown4, "Smooth mode speed")
        Me.DomainUpDown4.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton3.Location = New System.Drawing.Point(148, 52)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(28, 17)
        Me.RadioButton3.TabIndex = 34
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "S"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "Hide/Unhide in Smooth Mode")
        '
        'RadioButton4
        '
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton4.Location = New System.Drawing.Point(116, 52)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(28, 17)
        Me.RadioButton4.TabIndex = 33
        Me.RadioButton4.Text = "N"
        Me.ToolTip1.SetToolTip(Me.RadioButton4, "Hide/Unhide in Normal Mode")
        '
        'CheckBox8
        '
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox8.Location = New System.Drawing.Point(12, 74)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox8.TabIndex = 10
        Me.CheckBox8.TabStop = False
        Me.CheckBox8.Text = "Lock Display to Current Position"
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "Disable the move option on main display")
        '
        'CheckBox6
        '
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox6.Location = New System.Drawing.Point(12, 52)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox6.TabIndex = 7
        Me.CheckBox6.TabStop = False
        Me.CheckBox6.Text = "Auto Hide Logo"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Auto-hide Logo on main display")
        '
        'CheckBox4
        '
        Me.CheckBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox4.Location = New System.Drawing.Point(12, 30)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "Display Memory %"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Display memory % on bar")
        '
        'CheckBox3
        '
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox3.Location = New System.Drawing.Point(12, 8)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Display CPU %"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Display CPU % on bar")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.LinkLabel16)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(272, 108)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.CadetBlue
        Me.Label42.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label42.Location = New System.Drawing.Point(13, 67)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 31)
        Me.Label42.TabIndex = 49
        Me.Label42.Text = "Windows"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label42, "Windows Info")
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.SteelBlue
        Me.Label43.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label43.Location = New System.Drawing.Point(69, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(192, 31)
        Me.Label43.TabIndex = 48
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label43, "Windows Name and Version")
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.CadetBlue
        Me.Label36.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label36.Location = New System.Drawing.Point(13, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 16)
        Me.Label36.TabIndex = 47
        Me.Label36.Text = "CPU"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label36, "CPU Info")
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.SteelBlue
        Me.Label39.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label39.Location = New System.Drawing.Point(119, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(142, 16)
        Me.Label39.TabIndex = 46
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label39, "CPU Version")
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.SteelBlue
        Me.Label41.ForeColor = System.Drawing.Color.Gold
        Me.Label41.Location = New System.Drawing.Point(190, 33)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 16)
        Me.Label41.TabIndex = 45
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label41, "RAM Free")
        '
        'LinkLabel16
        '
        Me.LinkLabel16.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel16.Location = New System.Drawing.Point(180, 77)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(79, 16)
        Me.LinkLabel16.TabIndex = 40
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Info"
        Me.LinkLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel16, "More Info about these settings")
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.SteelBlue
        Me.Label40.ForeColor = System.Drawing.Color.Gold
        Me.Label40.Location = New System.Drawing.Point(69, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 16)
        Me.Label40.TabIndex = 24
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label40, "Page File Used")
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.SteelBlue
        Me.Label37.ForeColor = System.Drawing.Color.Gold
        Me.Label37.Location = New System.Drawing.Point(119, 33)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 16)
        Me.Label37.TabIndex = 23
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label37, "RAM Total")
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.SteelBlue
        Me.Label38.ForeColor = System.Drawing.Color.Gold
        Me.Label38.Location = New System.Drawing.Point(69, 33)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 16)
        Me.Label38.TabIndex = 22
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label38, "RAM Used")
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.CadetBlue
        Me.Label33.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label33.Location = New System.Drawing.Point(13, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 16)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "Virt. Mem"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label33, "Page File")
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.CadetBlue
        Me.Label34.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label34.Location = New System.Drawing.Point(13, 33)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 16)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "RAM"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label34, "RAM")
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.SteelBlue
        Me.Label28.ForeColor = System.Drawing.Color.Gold
        Me.Label28.Location = New System.Drawing.Point(69, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 16)
        Me.Label28.TabIndex = 5
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label28, "CPU Load")
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.CadetBlue
        Me.Label47.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label47.Location = New System.Drawing.Point(119, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 16)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "Processes"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label47, "Processes")
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.SteelBlue
        Me.Label46.ForeColor = System.Drawing.Color.Gold
        Me.Label46.Location = New System.Drawing.Point(190, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(71, 16)
        Me.Label46.TabIndex = 42
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label46, "Total Running Processes...")
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(192, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "About...")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        Me.Label3.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(271, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Status Display"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Chocolate
        Me.Label4.ForeColor = System.Drawing.Color.Khaki
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label4.Location = New System.Drawing.Point(6, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(271, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Main Settings"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Chocolate
        Me.Label5.ForeColor = System.Drawing.Color.Khaki
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label5.Location = New System.Drawing.Point(6, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(271, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Display Settings"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LinkLabel14)
        Me.GroupBox4.Controls.Add(Me.LinkLabel2)
        Me.GroupBox4.Controls.Add(Me.LinkLabel1)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(284, 20)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 108)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'LinkLabel14
        '
        Me.LinkLabel14.BackColor = System.Drawing.Color.Firebrick
        Me.LinkLabel14.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel14.Location = New System.Drawing.Point(233, 8)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(64, 16)
        Me.LinkLabel14.TabIndex = 40
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Donate"
        Me.LinkLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel14, "Help us to continue free software - Check here how...")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(84, 80)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(212, 16)
        Me.LinkLabel2.TabIndex = 9
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://homepage.example/"
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "The author website...")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(84, 60)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(212, 16)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "author@mail.example"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Send an e-mail for any question / comment...")
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(84, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(212, 16)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "J. Sample"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(84, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(212, 16)
        Me.Label15.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Homepage:"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "E-mail:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Author:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Version:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.SteelBlue
        Me.Label6.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label6.Location = New System.Drawing.Point(284, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(299, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Program Info"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Chocolate
        Me.Label7.ForeColor = System.Drawing.Color.Khaki
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label7.Location = New System.Drawing.Point(284, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(299, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Display Colors"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel9)
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.Controls.Add(Me.DomainUpDown3)
        Me.GroupBox5.Controls.Add(Me.DomainUpDown2)
        Me.GroupBox5.Controls.Add(Me.DomainUpDown1)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.ComboBox3)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.ComboBox1)
        Me.GroupBox5.Controls.Add(Me.PB3bis)
        Me.GroupBox5.Controls.Add(Me.PB1bis)
        Me.GroupBox5.Controls.Add(Me.PB2bis)
        Me.GroupBox5.Location = New System.Drawing.Point(284, 148)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(300, 260)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Location = New System.Drawing.Point(9, 106)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(282, 89)
        Me.Panel9.TabIndex = 37
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10.Controls.Add(Me.LinkLabel40)
        Me.Panel10.Controls.Add(Me.LinkLabel7)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.LinkLabel5)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.Label19)
        Me.Panel10.Controls.Add(Me.Label18)
        Me.Panel10.Controls.Add(Me.LinkLabel3)
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(280, 87)
        Me.Panel10.TabIndex = 28
        '
        'LinkLabel40
        '
        Me.LinkLabel40.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel40.Location = New System.Drawing.Point(244, 72)
        Me.LinkLabel40.Name = "LinkLabel40"
        Me.LinkLabel40.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel40.TabIndex = 41
        Me.LinkLabel40.TabStop = True
        Me.LinkLabel40.Text = "Info"
        Me.LinkLabel40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel40, "More Info about these settings")
        '
        'LinkLabel7
        '
        Me.LinkLabel7.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel7.Location = New System.Drawing.Point(89, 60)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(84, 16)
        Me.LinkLabel7.TabIndex = 40
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Select"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel7, "Select a color for the bars background...")
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.CadetBlue
        Me.Label29.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label29.Location = New System.Drawing.Point(8, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 16)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "Bars Col"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label29, "Color of bars background")
        '
        'LinkLabel5
        '
        Me.LinkLabel5.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel5.Location = New System.Drawing.Point(89, 36)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(84, 16)
        Me.LinkLabel5.TabIndex = 38
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Select"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel5, "Select a font color for %...")
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.CadetBlue
        Me.Label27.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label27.Location = New System.Drawing.Point(8, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 16)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "Font Col"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label27, "Color of % font")
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Gray
        Me.Label19.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label19.Location = New System.Drawing.Point(174, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 16)
        Me.Label19.TabIndex = 28
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.CadetBlue
        Me.Label18.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label18.Location = New System.Drawing.Point(8, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 16)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Background"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel3
        '
        Me.LinkLabel3.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel3.Location = New System.Drawing.Point(89, 12)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(84, 16)
        Me.LinkLabel3.TabIndex = 33
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Select"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel3, "Select the main display a background color...")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Location = New System.Drawing.Point(9, 203)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 49)
        Me.Panel4.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.LbDotMatrix2)
        Me.Panel1.Controls.Add(Me.LbDotMatrix1)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(280, 47)
        Me.Panel1.TabIndex = 28
        '
        'LbDotMatrix2
        '
        Me.LbDotMatrix2.AutoSize = True
        Me.LbDotMatrix2.DotHeight = 2
        Me.LbDotMatrix2.DotSpace = 0
        Me.LbDotMatrix2.DotWidth = 2
        Me.LbDotMatrix2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix2.Location = New System.Drawing.Point(44, 33)
        Me.LbDotMatrix2.Name = "LbDotMatrix2"
        Me.LbDotMatrix2.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix2.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix2.OnColor = System.Drawing.Color.Cyan
        Me.LbDotMatrix2.OnColorShadow = System.Drawing.Color.CadetBlue
        Me.LbDotMatrix2.Size = New System.Drawing.Size(12, 10)
        Me.LbDotMatrix2.TabIndex = 1
        '
        'LbDotMatrix1
        '
        Me.LbDotMatrix1.AutoSize = False
        Me.LbDotMatrix1.DotHeight = 5
        Me.LbDotMatrix1.DotSpace = 0
        Me.LbDotMatrix1.DotWidth = 3
        Me.LbDotMatrix1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix1.Location = New System.Drawing.Point(69, 3)
        Me.LbDotMatrix1.Name = "LbDotMatrix1"
        Me.LbDotMatrix1.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix1.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix1.OnColor = System.Drawing.Color.Red
        Me.LbDotMatrix1.OnColorShadow = System.Drawing.Color.DarkRed
        Me.LbDotMatrix1.Size = New System.Drawing.Size(142, 26)
        Me.LbDotMatrix1.TabIndex = 0
        '
        'DomainUpDown3
        '
        Me.DomainUpDown3.Items.Add("G")
        Me.DomainUpDown3.Items.Add("L")
        Me.DomainUpDown3.Location = New System.Drawing.Point(248, 76)
        Me.DomainUpDown3.Name = "DomainUpDown3"
        Me.DomainUpDown3.Size = New System.Drawing.Size(43, 21)
        Me.DomainUpDown3.TabIndex = 20
        Me.DomainUpDown3.TabStop = False
        Me.DomainUpDown3.Text = "G"
        Me.DomainUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DomainUpDown2
        '
        Me.DomainUpDown2.Items.Add("G")
        Me.DomainUpDown2.Items.Add("L")
        Me.DomainUpDown2.Location = New System.Drawing.Point(248, 48)
        Me.DomainUpDown2.Name = "DomainUpDown2"
        Me.DomainUpDown2.Size = New System.Drawing.Size(43, 21)
        Me.DomainUpDown2.TabIndex = 19
        Me.DomainUpDown2.TabStop = False
        Me.DomainUpDown2.Text = "G"
        Me.DomainUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DomainUpDown1
        '
        Me.DomainUpDown1.Items.Add("G")
        Me.DomainUpDown1.Items.Add("L")
        Me.DomainUpDown1.Location = New System.Drawing.Point(248, 20)
        Me.DomainUpDown1.Name = "DomainUpDown1"
        Me.DomainUpDown1.Size = New System.Drawing.Size(43, 21)
        Me.DomainUpDown1.TabIndex = 18
        Me.DomainUpDown1.TabStop = False
        Me.DomainUpDown1.Text = "G"
        Me.DomainUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.CadetBlue
        Me.Label17.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label17.Location = New System.Drawing.Point(12, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 16)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Virt. Mem"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"Blue", "Red", "Yellow", "Green", "User Def 1", "User Def 2", "User Def 3"})
        Me.ComboBox3.Location = New System.Drawing.Point(160, 76)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox3.TabIndex = 16
        Me.ComboBox3.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.CadetBlue
        Me.Label16.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label16.Location = New System.Drawing.Point(12, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 16)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "RAM"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"Blue", "Red", "Yellow", "Green", "User Def 1", "User Def 2", "User Def 3"})
        Me.ComboBox2.Location = New System.Drawing.Point(160, 48)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.TabStop = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.CadetBlue
        Me.Label13.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label13.Location = New System.Drawing.Point(12, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "CPU"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Blue", "Red", "Yellow", "Green", "User Def 1", "User Def 2", "User Def 3"})
        Me.ComboBox1.Location = New System.Drawing.Point(160, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox1.TabIndex = 8
        Me.ComboBox1.TabStop = False
        '
        'PB3bis
        '
        Me.PB3bis.BackColor = System.Drawing.Color.Gray
        Me.PB3bis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB3bis.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB3bis.Fill = Progress_Bar.fillstyle.Gradient
        Me.PB3bis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB3bis.ForeColor = System.Drawing.Color.AliceBlue
        Me.PB3bis.Gradient_Fill_1 = System.Drawing.Color.LightSkyBlue
        Me.PB3bis.Gradient_Fill_2 = System.Drawing.Color.Sienna
        Me.PB3bis.Location = New System.Drawing.Point(68, 80)
        Me.PB3bis.Maximum = 100
        Me.PB3bis.Name = "PB3bis"
        Me.PB3bis.Show_Percent = False
        Me.PB3bis.Size = New System.Drawing.Size(89, 16)
        Me.PB3bis.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.PB3bis, "Memory Used")
        Me.PB3bis.Value = 100
        '
        'PB1bis
        '
        Me.PB1bis.BackColor = System.Drawing.Color.Gray
        Me.PB1bis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB1bis.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB1bis.Fill = Progress_Bar.fillstyle.Gradient
        Me.PB1bis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB1bis.ForeColor = System.Drawing.Color.AliceBlue
        Me.PB1bis.Gradient_Fill_1 = System.Drawing.Color.Aquamarine
        Me.PB1bis.Gradient_Fill_2 = System.Drawing.Color.DarkSlateGray
        Me.PB1bis.Location = New System.Drawing.Point(68, 24)
        Me.PB1bis.Maximum = 100
        Me.PB1bis.Name = "PB1bis"
        Me.PB1bis.Size = New System.Drawing.Size(89, 16)
        Me.PB1bis.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.PB1bis, "CPU Load")
        Me.PB1bis.Value = 0
        '
        'PB2bis
        '
        Me.PB2bis.BackColor = System.Drawing.Color.Gray
        Me.PB2bis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB2bis.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB2bis.Fill = Progress_Bar.fillstyle.Gradient
        Me.PB2bis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB2bis.ForeColor = System.Drawing.Color.AliceBlue
        Me.PB2bis.Gradient_Fill_1 = System.Drawing.Color.Gold
        Me.PB2bis.Gradient_Fill_2 = System.Drawing.Color.SaddleBrown
        Me.PB2bis.Location = New System.Drawing.Point(68, 52)
        Me.PB2bis.Maximum = 100
        Me.PB2bis.Name = "PB2bis"
        Me.PB2bis.Size = New System.Drawing.Size(89, 16)
        Me.PB2bis.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.PB2bis, "Memory Used")
        Me.PB2bis.Value = 100
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SteelBlue
        Me.Label12.ForeColor = System.Drawing.Color.Gold
        Me.Label12.Location = New System.Drawing.Point(368, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(212, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "-"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'CheckBox7
        '
        Me.CheckBox7.Enabled = False
        Me.CheckBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox7.Location = New System.Drawing.Point(16, 72)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(160, 16)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.TabStop = False
        Me.CheckBox7.Text = "Append Values to Log File"
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "Save all values to a log file...")
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel4.BackColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel4.Location = New System.Drawing.Point(16, 44)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(112, 16)
        Me.LinkLabel4.TabIndex = 35
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Check for Updates"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel4, "Check for updates...")
        '
        'LinkLabel6
        '
        Me.LinkLabel6.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel6.BackColor = System.Drawing.Color.Firebrick
        Me.LinkLabel6.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel6.Location = New System.Drawing.Point(4, 156)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(104, 16)
        Me.LinkLabel6.TabIndex = 34
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Reset"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel6, "Reset all your settings...")
        '
        'LinkLabel8
        '
        Me.LinkLabel8.ActiveLinkColor = System.Drawing.Color.PowderBlue
        Me.LinkLabel8.BackColor = System.Drawing.Color.Chocolate
        Me.LinkLabel8.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel8.Location = New System.Drawing.Point(460, 136)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(120, 16)
        Me.LinkLabel8.TabIndex = 37
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Extended Colors Mode"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel8, "Switch to extended color mode settings...")
        '
        'LinkLabel9
        '
        Me.LinkLabel9.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel9.Location = New System.Drawing.Point(175, 72)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(109, 16)
        Me.LinkLabel9.TabIndex = 35
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Select"
        Me.LinkLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel9, "Specify a path and a save to file name...")
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(620, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 39
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "About...")
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(620, 52)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 40
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "About...")
        '
        'LinkLabel15
        '
        Me.LinkLabel15.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel15.Location = New System.Drawing.Point(262, 8)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel15.TabIndex = 38
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Info"
        Me.LinkLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel15, "More Info about these settings")
        '
        'CheckBox13
        '
        Me.CheckBox13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox13.Location = New System.Drawing.Point(16, 20)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox13.TabIndex = 39
        Me.CheckBox13.TabStop = False
        Me.CheckBox13.Text = "Auto-Check Updates"
        Me.ToolTip1.SetToolTip(Me.CheckBox13, "Daily check for updates at a specified time...")
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "HH:mm"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(144, 16)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(60, 21)
        Me.DateTimePicker1.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Daily time for auto-check (24-hour format)...")
        Me.DateTimePicker1.Value = New Date(2004, 11, 1, 0, 0, 0, 0)
        '
        'CheckBox14
        '
        Me.CheckBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox14.Location = New System.Drawing.Point(212, 20)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(44, 16)
        Me.CheckBox14.TabIndex = 41
        Me.CheckBox14.TabStop = False
        Me.CheckBox14.Text = "Alert"
        Me.ToolTip1.SetToolTip(Me.CheckBox14, "Displays a message if updates are available...")
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.DimGray
        Me.Label32.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label32.Location = New System.Drawing.Point(129, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(156, 16)
        Me.Label32.TabIndex = 43
        Me.Label32.Text = "NA"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label32, "Last Check Status...")
        '
        'LinkLabel17
        '
        Me.LinkLabel17.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel17.BackColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel17.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel17.Location = New System.Drawing.Point(175, 100)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(109, 16)
        Me.LinkLabel17.TabIndex = 44
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "Access to Counters"
        Me.LinkLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel17, "Launch Advanced Counters...")
        '
        'LinkLabel18
        '
        Me.LinkLabel18.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel18.BackColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel18.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel18.Location = New System.Drawing.Point(16, 100)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(158, 16)
        Me.LinkLabel18.TabIndex = 45
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "MS ® Management Console"
        Me.LinkLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel18, "Launch the internal Microsoft ® Management Console...")
        '
        'LinkLabel19
        '
        Me.LinkLabel19.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel19.Location = New System.Drawing.Point(170, 158)
        Me.LinkLabel19.Name = "LinkLabel19"
        Me.LinkLabel19.Size = New System.Drawing.Size(128, 16)
        Me.LinkLabel19.TabIndex = 46
        Me.LinkLabel19.TabStop = True
        Me.LinkLabel19.Text = "System Tray Icon Info"
        Me.LinkLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel19, "More Info about the icon in systray use...")
        '
        'LinkLabel20
        '
        Me.LinkLabel20.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel20.BackColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel20.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel20.Location = New System.Drawing.Point(129, 44)
        Me.LinkLabel20.Name = "LinkLabel20"
        Me.LinkLabel20.Size = New System.Drawing.Size(156, 16)
        Me.LinkLabel20.TabIndex = 47
        Me.LinkLabel20.TabStop = True
        Me.LinkLabel20.Text = "New Version Available"
        Me.LinkLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel20, "The author website...")
        Me.LinkLabel20.Visible = False
        '
        'LinkLabel21
        '
        Me.LinkLabel21.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel21.BackColor = System.Drawing.Color.Firebrick
        Me.LinkLabel21.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel21.Location = New System.Drawing.Point(452, 416)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(128, 16)
        Me.LinkLabel21.TabIndex = 41
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "Extended Status Mode"
        Me.LinkLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel21, "Switch to extended Status mode...")
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.SteelBlue
        Me.Label22.ForeColor = System.Drawing.Color.Gold
        Me.Label22.Location = New System.Drawing.Point(94, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(146, 16)
        Me.Label22.TabIndex = 24
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label22, "RAM Info")
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.CadetBlue
        Me.Label31.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label31.Location = New System.Drawing.Point(12, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(81, 16)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "RAM Type"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label31, "RAM")
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.SteelBlue
        Me.Label35.ForeColor = System.Drawing.Color.Gold
        Me.Label35.Location = New System.Drawing.Point(94, 29)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(146, 16)
        Me.Label35.TabIndex = 26
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label35, "Duration since last PC Boot...")
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.CadetBlue
        Me.Label45.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label45.Location = New System.Drawing.Point(12, 29)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(81, 16)
        Me.Label45.TabIndex = 25
        Me.Label45.Text = "Last PC Boot"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label45, "PC Boot")
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.SteelBlue
        Me.Label48.ForeColor = System.Drawing.Color.Gold
        Me.Label48.Location = New System.Drawing.Point(94, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(146, 16)
        Me.Label48.TabIndex = 28
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label48, "User Info")
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.CadetBlue
        Me.Label49.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label49.Location = New System.Drawing.Point(12, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(81, 16)
        Me.Label49.TabIndex = 27
        Me.Label49.Text = "User"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label49, "User Info")
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.SteelBlue
        Me.Label50.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label50.Location = New System.Drawing.Point(0, 82)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(253, 16)
        Me.Label50.TabIndex = 29
        Me.Label50.Text = "Computer Info"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label50, "Other PC Info...")
        '
        'LinkLabel22
        '
        Me.LinkLabel22.ActiveLinkColor = System.Drawing.Color.PowderBlue
        Me.LinkLabel22.BackColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel22.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel22.Location = New System.Drawing.Point(172, 82)
        Me.LinkLabel22.Name = "LinkLabel22"
        Me.LinkLabel22.Size = New System.Drawing.Size(81, 16)
        Me.LinkLabel22.TabIndex = 38
        Me.LinkLabel22.TabStop = True
        Me.LinkLabel22.Text = "Refresh List"
        Me.LinkLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel22, "Refresh the displayed list below...")
        '
        'LinkLabel23
        '
        Me.LinkLabel23.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel23.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel23.Location = New System.Drawing.Point(8, 36)
        Me.LinkLabel23.Name = "LinkLabel23"
        Me.LinkLabel23.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel23.TabIndex = 39
        Me.LinkLabel23.TabStop = True
        Me.LinkLabel23.Text = "Select"
        Me.LinkLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel23, "Select the base color...")
        '
        'LinkLabel24
        '
        Me.LinkLabel24.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel24.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel24.Location = New System.Drawing.Point(96, 36)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel24.TabIndex = 40
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "Select"
        Me.LinkLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel24, "Select Gradient Color #1")
        '
        'LinkLabel25
        '
        Me.LinkLabel25.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel25.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel25.Location = New System.Drawing.Point(144, 36)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel25.TabIndex = 42
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "Select"
        Me.LinkLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel25, "Select Gradient Color #2")
        '
        'LinkLabel26
        '
        Me.LinkLabel26.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel26.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel26.Location = New System.Drawing.Point(192, 36)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel26.TabIndex = 43
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = "Select"
        Me.LinkLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel26, "Select Gradient Color #3")
        '
        'LinkLabel27
        '
        Me.LinkLabel27.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel27.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel27.Location = New System.Drawing.Point(240, 36)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel27.TabIndex = 44
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = "Select"
        Me.LinkLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel27, "Select Gradient Color #4")
        '
        'LinkLabel28
        '
        Me.LinkLabel28.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel28.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel28.Location = New System.Drawing.Point(8, 100)
        Me.LinkLabel28.Name = "LinkLabel28"
        Me.LinkLabel28.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel28.TabIndex = 45
        Me.LinkLabel28.TabStop = True
        Me.LinkLabel28.Text = "Select"
        Me.LinkLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel28, "Select the base color...")
        '
        'LinkLabel29
        '
        Me.LinkLabel29.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel29.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel29.Location = New System.Drawing.Point(96, 100)
        Me.LinkLabel29.Name = "LinkLabel29"
        Me.LinkLabel29.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel29.TabIndex = 46
        Me.LinkLabel29.TabStop = True
        Me.LinkLabel29.Text = "Select"
        Me.LinkLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel29, "Select Gradient Color #1")
        '
        'LinkLabel30
        '
        Me.LinkLabel30.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel30.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel30.Location = New System.Drawing.Point(144, 100)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel30.TabIndex = 47
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "Select"
        Me.LinkLabel30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel30, "Select Gradient Color #2")
        '
        'LinkLabel31
        '
        Me.LinkLabel31.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel31.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel31.Location = New System.Drawing.Point(192, 100)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel31.TabIndex = 48
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "Select"
        Me.LinkLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel31, "Select Gradient Color #3")
        '
        'LinkLabel32
        '
        Me.LinkLabel32.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel32.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel32.Location = New System.Drawing.Point(240, 100)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel32.TabIndex = 49
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "Select"
        Me.LinkLabel32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel32, "Select Gradient Color #4")
        '
        'LinkLabel33
        '
        Me.LinkLabel33.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel33.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel33.Location = New System.Drawing.Point(8, 164)
        Me.LinkLabel33.Name = "LinkLabel33"
        Me.LinkLabel33.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel33.TabIndex = 57
        Me.LinkLabel33.TabStop = True
        Me.LinkLabel33.Text = "Select"
        Me.LinkLabel33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel33, "Select the base color...")
        '
        'LinkLabel34
        '
        Me.LinkLabel34.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel34.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel34.Location = New System.Drawing.Point(96, 164)
        Me.LinkLabel34.Name = "LinkLabel34"
        Me.LinkLabel34.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel34.TabIndex = 58
        Me.LinkLabel34.TabStop = True
        Me.LinkLabel34.Text = "Select"
        Me.LinkLabel34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel34, "Select Gradient Color #1")
        '
        'LinkLabel35
        '
        Me.LinkLabel35.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel35.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel35.Location = New System.Drawing.Point(144, 164)
        Me.LinkLabel35.Name = "LinkLabel35"
        Me.LinkLabel35.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel35.TabIndex = 59
        Me.LinkLabel35.TabStop = True
        Me.LinkLabel35.Text = "Select"
        Me.LinkLabel35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel35, "Select Gradient Color #2")
        '
        'LinkLabel36
        '
        Me.LinkLabel36.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel36.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel36.Location = New System.Drawing.Point(192, 164)
        Me.LinkLabel36.Name = "LinkLabel36"
        Me.LinkLabel36.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel36.TabIndex = 60
        Me.LinkLabel36.TabStop = True
        Me.LinkLabel36.Text = "Select"
        Me.LinkLabel36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel36, "Select Gradient Color #3")
        '
        'LinkLabel37
        '
        Me.LinkLabel37.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel37.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel37.Location = New System.Drawing.Point(240, 164)
        Me.LinkLabel37.Name = "LinkLabel37"
        Me.LinkLabel37.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel37.TabIndex = 61
        Me.LinkLabel37.TabStop = True
        Me.LinkLabel37.Text = "Select"
        Me.LinkLabel37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel37, "Select Gradient Color #4")
        '
        'LinkLabel38
        '
        Me.LinkLabel38.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel38.Location = New System.Drawing.Point(262, 242)
        Me.LinkLabel38.Name = "LinkLabel38"
        Me.LinkLabel38.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel38.TabIndex = 72
        Me.LinkLabel38.TabStop = True
        Me.LinkLabel38.Text = "Info"
        Me.LinkLabel38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel38, "More Info about these settings")
        '
        'LinkLabel39
        '
        Me.LinkLabel39.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel39.BackColor = System.Drawing.Color.Firebrick
        Me.LinkLabel39.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel39.Location = New System.Drawing.Point(156, 242)
        Me.LinkLabel39.Name = "LinkLabel39"
        Me.LinkLabel39.Size = New System.Drawing.Size(104, 16)
        Me.LinkLabel39.TabIndex = 73
        Me.LinkLabel39.TabStop = True
        Me.LinkLabel39.Text = "Reset Colors"
        Me.LinkLabel39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel39, "Reset the user defined colors...")
        '
        'LinkLabel41
        '
        Me.LinkLabel41.ActiveLinkColor = System.Drawing.Color.PowderBlue
        Me.LinkLabel41.BackColor = System.Drawing.Color.Chocolate
        Me.LinkLabel41.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel41.Location = New System.Drawing.Point(2, 242)
        Me.LinkLabel41.Name = "LinkLabel41"
        Me.LinkLabel41.Size = New System.Drawing.Size(91, 16)
        Me.LinkLabel41.TabIndex = 74
        Me.LinkLabel41.TabStop = True
        Me.LinkLabel41.Text = "LED Colors"
        Me.LinkLabel41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel41, "Switch to LED colors settings...")
        '
        'LinkLabel42
        '
        Me.LinkLabel42.ActiveLinkColor = System.Drawing.Color.PowderBlue
        Me.LinkLabel42.BackColor = System.Drawing.Color.Chocolate
        Me.LinkLabel42.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel42.Location = New System.Drawing.Point(0, 232)
        Me.LinkLabel42.Name = "LinkLabel42"
        Me.LinkLabel42.Size = New System.Drawing.Size(91, 16)
        Me.LinkLabel42.TabIndex = 75
        Me.LinkLabel42.TabStop = True
        Me.LinkLabel42.Text = "Bars Colors"
        Me.LinkLabel42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel42, "Switch to Bars colors settings...")
        '
        'LinkLabel43
        '
        Me.LinkLabel43.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel43.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel43.Location = New System.Drawing.Point(94, 90)
        Me.LinkLabel43.Name = "LinkLabel43"
        Me.LinkLabel43.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel43.TabIndex = 81
        Me.LinkLabel43.TabStop = True
        Me.LinkLabel43.Text = "Select"
        Me.LinkLabel43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel43, "Select the shadow color...")
        '
        'LinkLabel44
        '
        Me.LinkLabel44.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel44.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel44.Location = New System.Drawing.Point(6, 90)
        Me.LinkLabel44.Name = "LinkLabel44"
        Me.LinkLabel44.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel44.TabIndex = 80
        Me.LinkLabel44.TabStop = True
        Me.LinkLabel44.Text = "Select"
        Me.LinkLabel44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel44, "Select the base color...")
        '
        'LinkLabel45
        '
        Me.LinkLabel45.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel45.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel45.Location = New System.Drawing.Point(94, 26)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel45.TabIndex = 79
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "Select"
        Me.LinkLabel45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel45, "Select the shadow color...")
        '
        'LinkLabel46
        '
        Me.LinkLabel46.BackColor = System.Drawing.Color.CadetBlue
        Me.LinkLabel46.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel46.Location = New System.Drawing.Point(6, 26)
        Me.LinkLabel46.Name = "LinkLabel46"
        Me.LinkLabel46.Size = New System.Drawing.Size(88, 16)
        Me.LinkLabel46.TabIndex = 78
        Me.LinkLabel46.TabStop = True
        Me.LinkLabel46.Text = "Select"
        Me.LinkLabel46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel46, "Select the base color...")
        '
        'LinkLabel47
        '
        Me.LinkLabel47.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel47.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel47.BackColor = System.Drawing.Color.Firebrick
        Me.LinkLabel47.LinkColor = System.Drawing.Color.Gold
        Me.LinkLabel47.Location = New System.Drawing.Point(154, 232)
        Me.LinkLabel47.Name = "LinkLabel47"
        Me.LinkLabel47.Size = New System.Drawing.Size(104, 16)
        Me.LinkLabel47.TabIndex = 87
        Me.LinkLabel47.TabStop = True
        Me.LinkLabel47.Text = "Reset Colors"
        Me.LinkLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel47, "Reset the user defined colors...")
        '
        'LinkLabel48
        '
        Me.LinkLabel48.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LinkLabel48.Location = New System.Drawing.Point(260, 232)
        Me.LinkLabel48.Name = "LinkLabel48"
        Me.LinkLabel48.Size = New System.Drawing.Size(36, 16)
        Me.LinkLabel48.TabIndex = 86
        Me.LinkLabel48.TabStop = True
        Me.LinkLabel48.Text = "Info"
        Me.LinkLabel48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel48, "More Info about these settings")
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Gray
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(8, 52)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(88, 16)
        Me.Label51.TabIndex = 29
        Me.Label51.Text = "Base"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Gray
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(96, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(50, 16)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "C1"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Gray
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(144, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(50, 16)
        Me.Label53.TabIndex = 31
        Me.Label53.Text = "C2"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Gray
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(192, 52)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(50, 16)
        Me.Label54.TabIndex = 32
        Me.Label54.Text = "C3"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Gray
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(240, 52)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(50, 16)
        Me.Label55.TabIndex = 33
        Me.Label55.Text = "C4"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkXP
        '
        Me.ChkXP.Checked = True
        Me.ChkXP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkXP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChkXP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkXP.Location = New System.Drawing.Point(16, 217)
        Me.ChkXP.Name = "ChkXP"
        Me.ChkXP.Size = New System.Drawing.Size(100, 16)
        Me.ChkXP.TabIndex = 1
        Me.ChkXP.TabStop = False
        Me.ChkXP.Text = "ChkXP"
        Me.ChkXP.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Firebrick
        Me.Label21.ForeColor = System.Drawing.Color.Khaki
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label21.Location = New System.Drawing.Point(284, 414)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(299, 20)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Advanced Options"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LinkLabel20)
        Me.GroupBox6.Controls.Add(Me.LinkLabel19)
        Me.GroupBox6.Controls.Add(Me.LinkLabel18)
        Me.GroupBox6.Controls.Add(Me.LinkLabel17)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.CheckBox14)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox6.Controls.Add(Me.CheckBox13)
        Me.GroupBox6.Controls.Add(Me.LinkLabel9)
        Me.GroupBox6.Controls.Add(Me.LinkLabel6)
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Controls.Add(Me.LinkLabel4)
        Me.GroupBox6.Controls.Add(Me.LinkLabel15)
        Me.GroupBox6.Location = New System.Drawing.Point(284, 428)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(300, 176)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        '
        'Timer2
        '
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(728, 36)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(20, 21)
        Me.TextBox2.TabIndex = 36
        Me.TextBox2.Text = "TextBox2"
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel25)
        Me.GroupBox7.Controls.Add(Me.LinkLabel41)
        Me.GroupBox7.Controls.Add(Me.LinkLabel39)
        Me.GroupBox7.Controls.Add(Me.LinkLabel38)
        Me.GroupBox7.Controls.Add(Me.Label71)
        Me.GroupBox7.Controls.Add(Me.Label70)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.Label66)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.Label63)
        Me.GroupBox7.Controls.Add(Me.LinkLabel37)
        Me.GroupBox7.Controls.Add(Me.LinkLabel36)
        Me.GroupBox7.Controls.Add(Me.LinkLabel35)
        Me.GroupBox7.Controls.Add(Me.LinkLabel34)
        Me.GroupBox7.Controls.Add(Me.LinkLabel33)
        Me.GroupBox7.Controls.Add(Me.Label61)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.LinkLabel32)
        Me.GroupBox7.Controls.Add(Me.LinkLabel31)
        Me.GroupBox7.Controls.Add(Me.LinkLabel30)
        Me.GroupBox7.Controls.Add(Me.LinkLabel29)
        Me.GroupBox7.Controls.Add(Me.LinkLabel28)
        Me.GroupBox7.Controls.Add(Me.LinkLabel27)
        Me.GroupBox7.Controls.Add(Me.LinkLabel26)
        Me.GroupBox7.Controls.Add(Me.LinkLabel25)
        Me.GroupBox7.Controls.Add(Me.LinkLabel24)
        Me.GroupBox7.Controls.Add(Me.LinkLabel23)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Location = New System.Drawing.Point(284, 148)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 260)
        Me.GroupBox7.TabIndex = 38
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Visible = False
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.LinkLabel47)
        Me.Panel25.Controls.Add(Me.LinkLabel48)
        Me.Panel25.Controls.Add(Me.Label56)
        Me.Panel25.Controls.Add(Me.Label62)
        Me.Panel25.Controls.Add(Me.Label68)
        Me.Panel25.Controls.Add(Me.Label72)
        Me.Panel25.Controls.Add(Me.LinkLabel43)
        Me.Panel25.Controls.Add(Me.LinkLabel44)
        Me.Panel25.Controls.Add(Me.LinkLabel45)
        Me.Panel25.Controls.Add(Me.LinkLabel46)
        Me.Panel25.Controls.Add(Me.Label73)
        Me.Panel25.Controls.Add(Me.Label74)
        Me.Panel25.Controls.Add(Me.LinkLabel42)
        Me.Panel25.Controls.Add(Me.Panel14)
        Me.Panel25.Location = New System.Drawing.Point(2, 10)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(296, 248)
        Me.Panel25.TabIndex = 75
        Me.Panel25.Visible = False
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Chocolate
        Me.Label56.ForeColor = System.Drawing.Color.Khaki
        Me.Label56.Location = New System.Drawing.Point(6, 74)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(88, 16)
        Me.Label56.TabIndex = 85
        Me.Label56.Text = "RAM Color"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Chocolate
        Me.Label62.ForeColor = System.Drawing.Color.Khaki
        Me.Label62.Location = New System.Drawing.Point(6, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 16)
        Me.Label62.TabIndex = 84
        Me.Label62.Text = "CPU Color"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Gray
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(94, 106)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(88, 16)
        Me.Label68.TabIndex = 83
        Me.Label68.Text = "Shadow"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Gray
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(6, 106)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 16)
        Me.Label72.TabIndex = 82
        Me.Label72.Text = "Base"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Gray
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(94, 42)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 16)
        Me.Label73.TabIndex = 77
        Me.Label73.Text = "Shadow"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Gray
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(6, 42)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 16)
        Me.Label74.TabIndex = 76
        Me.Label74.Text = "Base"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Gray
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Location = New System.Drawing.Point(8, 140)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(280, 84)
        Me.Panel14.TabIndex = 29
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.DimGray
        Me.Panel15.Controls.Add(Me.LbDotMatrix3)
        Me.Panel15.Controls.Add(Me.LbDotMatrix4)
        Me.Panel15.Location = New System.Drawing.Point(1, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(278, 82)
        Me.Panel15.TabIndex = 28
        '
        'LbDotMatrix3
        '
        Me.LbDotMatrix3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LbDotMatrix3.AutoSize = True
        Me.LbDotMatrix3.DotHeight = 5
        Me.LbDotMatrix3.DotSpace = 0
        Me.LbDotMatrix3.DotWidth = 4
        Me.LbDotMatrix3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix3.Location = New System.Drawing.Point(7, 8)
        Me.LbDotMatrix3.Name = "LbDotMatrix3"
        Me.LbDotMatrix3.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix3.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix3.OnColor = System.Drawing.Color.Red
        Me.LbDotMatrix3.OnColorShadow = System.Drawing.Color.DarkRed
        Me.LbDotMatrix3.Size = New System.Drawing.Size(24, 25)
        Me.LbDotMatrix3.TabIndex = 10
        '
        'LbDotMatrix4
        '
        Me.LbDotMatrix4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LbDotMatrix4.AutoSize = True
        Me.LbDotMatrix4.DotHeight = 5
        Me.LbDotMatrix4.DotSpace = 0
        Me.LbDotMatrix4.DotWidth = 4
        Me.LbDotMatrix4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix4.Location = New System.Drawing.Point(7, 48)
        Me.LbDotMatrix4.Name = "LbDotMatrix4"
        Me.LbDotMatrix4.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix4.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix4.OnColor = System.Drawing.Color.Cyan
        Me.LbDotMatrix4.OnColorShadow = System.Drawing.Color.MediumBlue
        Me.LbDotMatrix4.Size = New System.Drawing.Size(24, 25)
        Me.LbDotMatrix4.TabIndex = 9
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Chocolate
        Me.Label71.ForeColor = System.Drawing.Color.Khaki
        Me.Label71.Location = New System.Drawing.Point(8, 148)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(88, 16)
        Me.Label71.TabIndex = 71
        Me.Label71.Text = "User Def 3"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Chocolate
        Me.Label70.ForeColor = System.Drawing.Color.Khaki
        Me.Label70.Location = New System.Drawing.Point(8, 84)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 16)
        Me.Label70.TabIndex = 70
        Me.Label70.Text = "User Def 2"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Chocolate
        Me.Label69.ForeColor = System.Drawing.Color.Khaki
        Me.Label69.Location = New System.Drawing.Point(8, 20)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(88, 16)
        Me.Label69.TabIndex = 69
        Me.Label69.Text = "User Def 1"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Gray
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(240, 180)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(50, 16)
        Me.Label67.TabIndex = 66
        Me.Label67.Text = "C4"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Gray
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(192, 180)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(50, 16)
        Me.Label66.TabIndex = 65
        Me.Label66.Text = "C3"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Gray
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(144, 180)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(50, 16)
        Me.Label65.TabIndex = 64
        Me.Label65.Text = "C2"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Gray
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(96, 180)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(50, 16)
        Me.Label64.TabIndex = 63
        Me.Label64.Text = "C1"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Gray
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(8, 180)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 16)
        Me.Label63.TabIndex = 62
        Me.Label63.Text = "Base"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Gray
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(240, 116)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 16)
        Me.Label61.TabIndex = 54
        Me.Label61.Text = "C4"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Gray
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(192, 116)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(50, 16)
        Me.Label60.TabIndex = 53
        Me.Label60.Text = "C3"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Gray
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(144, 116)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(50, 16)
        Me.Label59.TabIndex = 52
        Me.Label59.Text = "C2"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Gray
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(96, 116)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(50, 16)
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "C1"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Gray
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(8, 116)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(88, 16)
        Me.Label57.TabIndex = 50
        Me.Label57.Text = "Base"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Firebrick
        Me.Label30.Location = New System.Drawing.Point(40, 208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(228, 32)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Activate the extended colors by selecting ""User Def #"" in standard mode"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "QUANEDEX Sys Info"
        Me.SaveFileDialog1.Filter = "(*.txt)|*.txt|All files (*.*)|*.*"
        Me.SaveFileDialog1.OverwritePrompt = False
        Me.SaveFileDialog1.Title = "QUANEDEX Sys Info - Save Log File"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel11)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 148)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(272, 492)
        Me.GroupBox8.TabIndex = 42
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Visible = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gray
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Location = New System.Drawing.Point(8, 16)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(255, 464)
        Me.Panel11.TabIndex = 29
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel12.BackColor = System.Drawing.SystemColors.Control
        Me.Panel12.Controls.Add(Me.lblrfrsh)
        Me.Panel12.Controls.Add(Me.TreeView2)
        Me.Panel12.Controls.Add(Me.LinkLabel22)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.Label48)
        Me.Panel12.Controls.Add(Me.Label49)
        Me.Panel12.Controls.Add(Me.Label35)
        Me.Panel12.Controls.Add(Me.Label45)
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.ChkXP)
        Me.Panel12.Controls.Add(Me.lstProc)
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(253, 462)
        Me.Panel12.TabIndex = 28
        '
        'lblrfrsh
        '
        Me.lblrfrsh.BackColor = System.Drawing.Color.SteelBlue
        Me.lblrfrsh.ForeColor = System.Drawing.Color.Gold
        Me.lblrfrsh.Location = New System.Drawing.Point(24, 433)
        Me.lblrfrsh.Name = "lblrfrsh"
        Me.lblrfrsh.Size = New System.Drawing.Size(202, 16)
        Me.lblrfrsh.TabIndex = 40
        Me.lblrfrsh.Text = "...Refreshing Info..."
        Me.lblrfrsh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblrfrsh.Visible = False
        '
        'TreeView2
        '
        Me.TreeView2.BackColor = System.Drawing.SystemColors.Control
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView2.ImageIndex = -1
        Me.TreeView2.Location = New System.Drawing.Point(0, 99)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Node0", 8, 8), New System.Windows.Forms.TreeNode("Motherboard"), New System.Windows.Forms.TreeNode("Bios")})
        Me.TreeView2.SelectedImageIndex = -1
        Me.TreeView2.Size = New System.Drawing.Size(253, 166)
        Me.TreeView2.TabIndex = 39
        '
        'lstProc
        '
        Me.lstProc.BackColor = System.Drawing.SystemColors.Control
        Me.lstProc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProc.HorizontalScrollbar = True
        Me.lstProc.Location = New System.Drawing.Point(0, 268)
        Me.lstProc.Name = "lstProc"
        Me.lstProc.Size = New System.Drawing.Size(253, 195)
        Me.lstProc.TabIndex = 0
        '
        'Timer4
        '
        Me.Timer4.Interval = 750
        '
        'Timer5
        '
        Me.Timer5.Interval = 750
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(590, 647)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.LinkLabel21)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LinkLabel8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBox12)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "QUANEDEX Sys Info - Options and Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
