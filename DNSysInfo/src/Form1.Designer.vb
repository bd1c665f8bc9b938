Partial Class Form1
    Inherits System.Windows.Forms.Form

    ' Clean up any resources being used.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PB1 As Progress_Bar
    Friend WithEvents PB2 As Progress_Bar
    Friend WithEvents PB3 As Progress_Bar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents LbDotMatrix1 As DN_Sys_Info.lbDotMatrix
    Friend WithEvents LbDotMatrix2 As DN_Sys_Info.lbDotMatrix
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PB1 = New DN_Sys_Info.Progress_Bar()
        Me.PB2 = New DN_Sys_Info.Progress_Bar()
        Me.PB3 = New DN_Sys_Info.Progress_Bar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LbDotMatrix1 = New DN_Sys_Info.lbDotMatrix()
        Me.LbDotMatrix2 = New DN_Sys_Info.lbDotMatrix()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DirectoryEntry1
        '
        Me.DirectoryEntry1.Path = "C:"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PB1
        '
        Me.PB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB1.BackColor = System.Drawing.Color.Gray
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB1.Fill = DN_Sys_Info.Progress_Bar.fillstyle.Gradient
        Me.PB1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB1.ForeColor = System.Drawing.Color.AliceBlue
        Me.PB1.Gradient_Fill_1 = System.Drawing.Color.SpringGreen
        Me.PB1.Gradient_Fill_2 = System.Drawing.Color.SeaGreen
        Me.PB1.Location = New System.Drawing.Point(4, 25)
        Me.PB1.Maximum = 100
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(198, 16)
        Me.PB1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.PB1, "CPU Load")
        Me.PB1.Value = 0
        '
        'PB2
        '
        Me.PB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB2.BackColor = System.Drawing.Color.Gray
        Me.PB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB2.Fill = DN_Sys_Info.Progress_Bar.fillstyle.Gradient
        Me.PB2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB2.ForeColor = System.Drawing.Color.AliceBlue
        Me.PB2.Gradient_Fill_1 = System.Drawing.Color.SpringGreen
        Me.PB2.Gradient_Fill_2 = System.Drawing.Color.SeaGreen
        Me.PB2.Location = New System.Drawing.Point(4, 45)
        Me.PB2.Maximum = 100
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(198, 16)
        Me.PB2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.PB2, "Memory Used")
        Me.PB2.Value = 0
        '
        'PB3
        '
        Me.PB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB3.BackColor = System.Drawing.Color.Gray
        Me.PB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PB3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PB3.Fill = DN_Sys_Info.Progress_Bar.fillstyle.Gradient
        Me.PB3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PB3.ForeColor = System.Drawing.Color.LightGray
        Me.PB3.Gradient_Fill_1 = System.Drawing.Color.SpringGreen
        Me.PB3.Gradient_Fill_2 = System.Drawing.Color.SeaGreen
        Me.PB3.Location = New System.Drawing.Point(4, 65)
        Me.PB3.Maximum = 100
        Me.PB3.Name = "PB3"
        Me.PB3.Show_Percent = False
        Me.PB3.Size = New System.Drawing.Size(198, 8)
        Me.PB3.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.PB3, "Virtual Memory Used")
        Me.PB3.Value = 0
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel1.Controls.Add(Me.LbDotMatrix1)
        Me.Panel1.Controls.Add(Me.LbDotMatrix2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PB2)
        Me.Panel1.Controls.Add(Me.PB1)
        Me.Panel1.Controls.Add(Me.PB3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(206, 77)
        Me.Panel1.TabIndex = 4
        '
        'LbDotMatrix1
        '
        Me.LbDotMatrix1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LbDotMatrix1.AutoSize = True
        Me.LbDotMatrix1.DotHeight = 5
        Me.LbDotMatrix1.DotSpace = 0
        Me.LbDotMatrix1.DotWidth = 4
        Me.LbDotMatrix1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix1.Location = New System.Drawing.Point(7, 23)
        Me.LbDotMatrix1.Name = "LbDotMatrix1"
        Me.LbDotMatrix1.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix1.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix1.OnColor = System.Drawing.Color.Red
        Me.LbDotMatrix1.OnColorShadow = System.Drawing.Color.DarkRed
        Me.LbDotMatrix1.Size = New System.Drawing.Size(192, 25)
        Me.LbDotMatrix1.TabIndex = 8
        '
        'LbDotMatrix2
        '
        Me.LbDotMatrix2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LbDotMatrix2.AutoSize = True
        Me.LbDotMatrix2.DotHeight = 5
        Me.LbDotMatrix2.DotSpace = 0
        Me.LbDotMatrix2.DotWidth = 4
        Me.LbDotMatrix2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDotMatrix2.Location = New System.Drawing.Point(7, 49)
        Me.LbDotMatrix2.Name = "LbDotMatrix2"
        Me.LbDotMatrix2.OffColor = System.Drawing.Color.DimGray
        Me.LbDotMatrix2.OffColorShadow = System.Drawing.Color.DimGray
        Me.LbDotMatrix2.OnColor = System.Drawing.Color.Cyan
        Me.LbDotMatrix2.OnColorShadow = System.Drawing.Color.MediumBlue
        Me.LbDotMatrix2.Size = New System.Drawing.Size(192, 25)
        Me.LbDotMatrix2.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(400, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Resizing"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(63, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Click here for Settings...")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(40, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "CPU Load"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(208, 79)
        Me.Panel2.TabIndex = 5
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.CadetBlue
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(264, 41)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 42
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "About...")
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.CadetBlue
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(264, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(81, 17)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 41
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "About...")
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'Timer3
        '
        Me.Timer3.Interval = 2500
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11})
        '
        'MenuItem1
        '
        Me.MenuItem1.DefaultItem = True
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "QUANEDEX Sys Info"
        Me.MenuItem1.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        Me.MenuItem2.Visible = False
        '
        'MenuItem3
        '
        Me.MenuItem3.DefaultItem = True
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Settings and Options"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Lock Display Position"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Hide Display"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "Exit QUANEDEX Sys Info"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "E-mail the author"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Text = "About..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 9
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 10
        Me.MenuItem11.Text = "Donate"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "QUANEDEX Sys Info"
        '
        'Timer5
        '
        Me.Timer5.Interval = 50
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 750
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 2000
        '
        'Timer9
        '
        Me.Timer9.Enabled = True
        Me.Timer9.Interval = 750
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(208, 79)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "QUANEDEX Sys Info"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
