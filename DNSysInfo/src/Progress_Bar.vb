' Draws a progress bar into an off-screen bitmap and copies that bitmap onto the pnlBar panel.
' Increment adds to the running value through calculate, which works out the percent and the
' filled width. draw then paints the fill and the optional percent text into the buffer and copies
' it to the panel. Setting Value to zero repaints an empty bar, and pnlBar_Paint copies the same
' buffer back whenever the panel repaints. The Graphics objects and the bitmap are created in the
' Load handler, so drawing depends on Load having run first.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class Progress_Bar

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Enum fillstyle
        Solid
        Gradient
    End Enum

#Region "Properties"
    <Category("Progress Bar"), Description("Progress Bar Border Style.")> _
        Public Property BorderStyle() As BorderStyle
        Get
            Return Me.pnlBar.BorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            Me.pnlBar.BorderStyle = Value
        End Set
    End Property
    <Category("Progress Bar"), Description("Whether or not to draw percent complete."), DefaultValue(True)> _
            Public Property Show_Percent() As Boolean
        Get
            Return m_showpercent
        End Get
        Set(ByVal Value As Boolean)
            m_showpercent = Value
        End Set
    End Property
    <Category("Progress Bar"), Description("Gradient fill color 2.")> _
        Public Property Gradient_Fill_2() As Color
        Get
            Return m_fill2
        End Get
        Set(ByVal Value As Color)
            m_fill2 = Value
        End Set
    End Property
    <Category("Progress Bar"), Description("Gradient fill color 1.")> _
        Public Property Gradient_Fill_1() As Color
        Get
            Return m_fill1
        End Get
        Set(ByVal Value As Color)
            m_fill1 = Value
        End Set
    End Property
    <Category("Progress Bar"), Description("Determins the fillstyle of the control."), DefaultValue(fillstyle.Gradient)> _
        Public Property Fill() As fillstyle
        Get
            Return m_fillstyle
        End Get
        Set(ByVal Value As fillstyle)
            m_fillstyle = Value
        End Set
    End Property

    <Category("Progress Bar"), Description("The maximum value the progress bar can have.")> _
        Public Property Maximum() As Integer
        Get
            Return m_maximum
        End Get
        Set(ByVal Value As Integer)
            m_maximum = Value
        End Set
    End Property
    <Category("Progress Bar"), Description("The current value of the progress bar.")> _
    Public Property Value() As Integer
        Get
            Return m_value
        End Get
        Set(ByVal Value As Integer)
            m_value = Value
            ' Only a zero value redraws, showing an empty bar and "0%". Other values are stored
            ' without recomputing percent or width, and the next Increment adds to them.
            If m_value = 0 Then draw(True)
        End Set
    End Property
#End Region
#Region "Private Vars"
    Private m_value As Integer = 0
    ''' <summary>
    ''' Surface of the panel itself, which receives finished copies of the buffer.
    ''' </summary>
    Private graph As Graphics
    Private m_maximum As Integer = 100
    ''' <summary>
    ''' The whole-number percent and the filled pixel width are set by calculate and read by draw.
    ''' </summary>
    Private percent As Integer = 0
    Private drawamount As Integer = 0
    Private m_fillstyle As fillstyle = fillstyle.Gradient
    Private m_fill1 As Color = Color.SpringGreen
    Private m_fill2 As Color = Color.SeaGreen
    Private m_showpercent As Boolean = True
#End Region
#Region "Buffer Vars"
    ''' <summary>
    ''' All painting goes into this surface over buffer first; the result is then copied to the
    ''' panel in one DrawImage.
    ''' </summary>
    Private graph2 As Graphics
    Private buffer As Bitmap
#End Region
#Region "functions"
    ''' <summary>
    ''' Adds the delta to the running value. With maximum 100, value 33 and Width 200, percent is 33
    ''' and drawamount is 200 * 33 / 100 = 66. The / operator divides as Double, and the result is
    ''' rounded into the Integer fields.
    ''' </summary>
    Private Sub calculate(ByVal value As Integer)
        m_value += value
        percent = (m_value / m_maximum) * 100
        If m_value <= m_maximum Then
            drawamount = (Me.Width * percent) / 100
        Else
            drawamount = Me.Width
            m_value = m_maximum
            percent = 100
        End If

    End Sub
    <System.ComponentModel.Description("Called to increment the value by the value passed.")> _
    Public Sub Increment(ByVal value As Integer)
        calculate(value)
        draw(False)
    End Sub

    ''' <summary>
    ''' The reset path clears the buffer and shows "0%" without reading drawamount. Exceptions there
    ''' are swallowed, so a reset before Load draws nothing.
    ''' </summary>
    Private Sub draw(ByVal reset As Boolean)
        If reset = False Then
            Dim rect As New Rectangle(0, 0, drawamount, Me.Height)
            Select Case m_fillstyle
                Case fillstyle.Solid
                    graph2.Clear(Me.BackColor)
                    Dim solid As New SolidBrush(m_fill1)
                    graph2.FillRectangle(solid, rect)
                    solid.Dispose()
                Case fillstyle.Gradient
                    graph2.Clear(Me.BackColor)
                    ' LinearGradientBrush rejects a zero-width rectangle, so an empty or negative
                    ' width leaves only the cleared background.
                    If rect.Width > 0 Then
                        Dim gradient As New LinearGradientBrush(rect, m_fill1, m_fill2, LinearGradientMode.ForwardDiagonal)
                        gradient.GammaCorrection = True
                        graph2.FillRectangle(gradient, rect)
                        gradient.Dispose()
                    End If
            End Select
            If m_showpercent = True Then drawPercent(percent)
            graph.DrawImage(buffer, 0, 0)
        Else
            Try
                graph2.Clear(Me.BackColor)
                If m_showpercent = True Then
                    drawPercent("0")
                End If
                graph.DrawImage(buffer, 0, 0)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub drawPercent(ByVal value As String)
        Dim Font As Font = Me.Font
        ' The text is measured on the panel surface but drawn into the buffer.
        Dim size As SizeF = graph.MeasureString(value & "%", Font)
        Dim brush As New SolidBrush(Me.ForeColor)
        ' The text is centred on the control's size. With Width 200 and text 30 wide, x = 100 - 15
        ' = 85. The FixedSingle and Fixed3D cases raise it by 1 and 2 pixels.
        Select Case Me.pnlBar.BorderStyle
            Case System.Windows.Forms.BorderStyle.None
                graph2.DrawString(value & "%", Me.Font, brush, (Me.Width / 2) - (size.Width / 2), (Me.Size.Height / 2) - (size.Height / 2))
            Case System.Windows.Forms.BorderStyle.FixedSingle
                graph2.DrawString(value & "%", Me.Font, brush, (Me.Width / 2) - (size.Width / 2), (Me.Size.Height / 2) - (size.Height / 2) - 1)
            Case System.Windows.Forms.BorderStyle.Fixed3D
                graph2.DrawString(value & "%", Me.Font, brush, (Me.Width / 2) - (size.Width / 2), (Me.Size.Height / 2) - (size.Height / 2) - 2)
        End Select
        brush.Dispose()
    End Sub

#End Region

    Private Sub Progress_Bar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Output drawn through this object is not kept by the panel; pnlBar_Paint draws the buffer
        ' again when the panel repaints.
        Me.graph = Me.pnlBar.CreateGraphics
        ' The buffer takes the panel's size at load time and is not recreated afterwards.
        Me.buffer = New Bitmap(Me.pnlBar.Width, Me.pnlBar.Height)
        Me.graph2 = Graphics.FromImage(buffer)
        ' Anti-aliased text rendering for the percent label drawn into the buffer.
        Me.graph2.TextContrast = 12
        Me.graph2.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
    End Sub


    Private Sub pnlBar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlBar.Paint
        ' Restores the last buffer contents whenever the panel is invalidated.
        e.Graphics.DrawImage(buffer, 0, 0)
    End Sub

End Class
