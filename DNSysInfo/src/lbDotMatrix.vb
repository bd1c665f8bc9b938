''' <summary>
''' Draws its Text as a dot matrix. Each character is a cell of 6 x 5 dots (a 5 x 5 glyph and one
''' blank column); each dot is DotWidth x DotHeight pixels with DotSpace between dots. Lit dots are
''' OnColor with an OnColorShadow edge, unlit dots OffColor with OffColorShadow. With AutoSize the
''' control takes the size of its text.
''' </summary>
Public Class lbDotMatrix
    Inherits System.Windows.Forms.Control

    ''' <summary>
    ''' Columns per character cell: five glyph columns plus one spacer column that is never lit.
    ''' Both OnPaint and GetPreferredSize use this width.
    ''' </summary>
    Private Const CellDots As Integer = 6
    ''' <summary>
    ''' Rows per cell. Each glyph string holds RowDots times 5 characters, read at index row * 5 +
    ''' col.
    ''' </summary>
    Private Const RowDots As Integer = 5

    ''' <summary>
    ''' Glyph rows top to bottom, "#" lit; lower case is drawn as upper case, and an unknown
    ''' character as a blank cell.
    ''' </summary>
    Private Shared ReadOnly Glyphs As New Dictionary(Of Char, String) From {
        {"A"c, ".###.#...#######...##...#"}, {"B"c, "####.#...#####.#...#####."}, {"C"c, ".#####....#....#.....####"},
        {"D"c, "####.#...##...##...#####."}, {"E"c, "######....####.#....#####"}, {"F"c, "######....####.#....#...."},
        {"G"c, ".#####....#..###...#.###."}, {"H"c, "#...##...#######...##...#"}, {"I"c, "#####..#....#....#..#####"},
        {"J"c, "..###...#....#.#..#..##.."}, {"K"c, "#...##..#.###..#..#.#...#"}, {"L"c, "#....#....#....#....#####"},
        {"M"c, "#...###.###.#.##...##...#"}, {"N"c, "#...###..##.#.##..###...#"}, {"O"c, ".###.#...##...##...#.###."},
        {"P"c, "####.#...#####.#....#...."}, {"Q"c, ".###.#...##.#.##..#..##.#"}, {"R"c, "####.#...#####.#..#.#...#"},
        {"S"c, ".#####.....###.....#####."}, {"T"c, "#####..#....#....#....#.."}, {"U"c, "#...##...##...##...#.###."},
        {"V"c, "#...##...##...#.#.#...#.."}, {"W"c, "#...##...##.#.###.###...#"}, {"X"c, "#...#.#.#...#...#.#.#...#"},
        {"Y"c, "#...#.#.#...#....#....#.."}, {"Z"c, "#####...#...#...#...#####"}, {"0"c, ".###.#..###.#.###..#.###."},
        {"1"c, "..#...##....#....#...###."}, {"2"c, "####.....#.###.#....#####"}, {"3"c, "####.....#.###.....#####."},
        {"4"c, "#..#.#..#.#####...#....#."}, {"5"c, "######....####.....#####."}, {"6"c, ".###.#....####.#...#.###."},
        {"7"c, "#####....#...#...#....#.."}, {"8"c, ".###.#...#.###.#...#.###."}, {"9"c, ".###.#...#.####....#.###."},
        {"%"c, "##..###.#...#...#.###..##"}, {":"c, ".......#.........#......."}, {"-"c, "...........###..........."},
        {"."c, "......................#.."}}

    ''' <summary>
    ''' The defaults give a red LED look. Both off colours are DimGray, so unlit dots show no
    ''' separate edge.
    ''' </summary>
    Private m_OnColor As Color = Color.Red
    Private m_OnColorShadow As Color = Color.DarkRed
    Private m_OffColor As Color = Color.DimGray
    Private m_OffColorShadow As Color = Color.DimGray
    ''' <summary>
    ''' Dot size and gap are in pixels, and the pitch of one dot is DotWidth + DotSpace. For
    ''' example, 2 + 0 gives 2 pixels per dot and 12 pixels per character.
    ''' </summary>
    Private m_DotWidth As Integer = 2
    Private m_DotHeight As Integer = 2
    Private m_DotSpace As Integer = 0

    Public Sub New()
        MyBase.New()
        ' With UserPaint and AllPaintingInWmPaint, every dot is drawn in OnPaint into a buffered
        ' surface. ResizeRedraw repaints the whole control after any resize.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property OnColor() As Color
        Get
            Return m_OnColor
        End Get
        Set(ByVal Value As Color)
            m_OnColor = Value
            ' A colour change only needs a repaint, because the control's size never depends on
            ' colours. The dot setters below go through FitText instead.
            Invalidate()
        End Set
    End Property

    Public Property OnColorShadow() As Color
        Get
            Return m_OnColorShadow
        End Get
        Set(ByVal Value As Color)
            m_OnColorShadow = Value
            Invalidate()
        End Set
    End Property

    Public Property OffColor() As Color
        Get
            Return m_OffColor
        End Get
        Set(ByVal Value As Color)
            m_OffColor = Value
            Invalidate()
        End Set
    End Property

    Public Property OffColorShadow() As Color
        Get
            Return m_OffColorShadow
        End Get
        Set(ByVal Value As Color)
            m_OffColorShadow = Value
            Invalidate()
        End Set
    End Property

    Public Property DotWidth() As Integer
        Get
            Return m_DotWidth
        End Get
        Set(ByVal Value As Integer)
            ' Dot geometry changes the preferred size, so FitText resizes the control when
            ' AutoSize is on and then repaints.
            m_DotWidth = Value
            FitText()
        End Set
    End Property

    Public Property DotHeight() As Integer
        Get
            Return m_DotHeight
        End Get
        Set(ByVal Value As Integer)
            m_DotHeight = Value
            FitText()
        End Set
    End Property

    Public Property DotSpace() As Integer
        Get
            Return m_DotSpace
        End Get
        Set(ByVal Value As Integer)
            m_DotSpace = Value
            FitText()
        End Set
    End Property

    Public Overrides Property AutoSize() As Boolean
        Get
            Return MyBase.AutoSize
        End Get
        Set(ByVal Value As Boolean)
            MyBase.AutoSize = Value
            ' Turning AutoSize on resizes the control at once instead of waiting for the next text
            ' change.
            FitText()
        End Set
    End Property

    Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
        ' The width counts every character, known or not, at 6 dots, including the trailing spacer
        ' column. For example, "CPU 5%" with 2-pixel dots and no gap gives 6*6*2 = 72 by 5*2 = 10
        ' pixels. proposedSize is ignored.
        Return New Size(Len(Text) * CellDots * (m_DotWidth + m_DotSpace), RowDots * (m_DotHeight + m_DotSpace))
    End Function

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The base call comes first, so TextChanged handlers still run before the control is
        ' resized.
        FitText()
    End Sub

    Private Sub FitText()
        ' With empty text the size is left as it is, rather than shrinking to zero width.
        If AutoSize And Len(Text) > 0 Then Size = GetPreferredSize(Size.Empty)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The dictionary holds only upper case and symbols, so upper-casing before the lookup lets
        ' lower case reuse the same glyphs.
        Dim Chars As String = UCase(Text)
        Dim StepX As Integer = m_DotWidth + m_DotSpace
        Dim StepY As Integer = m_DotHeight + m_DotSpace
        Dim c, col, row As Integer
        For c = 0 To Len(Chars) - 1
            Dim Glyph As String = Nothing
            ' For a character not in the table, TryGetValue leaves Glyph as Nothing, and the whole
            ' cell is drawn in the off colours.
            Glyphs.TryGetValue(Chars.Chars(c), Glyph)
            For col = 0 To CellDots - 1
                For row = 0 To RowDots - 1
                    ' The test col < 5 keeps the spacer column unlit and stops the index from
                    ' going past the 25-character string. For example, row 1, col 2 reads index 7.
                    Dim Lit As Boolean = Glyph IsNot Nothing AndAlso col < 5 AndAlso Glyph.Chars(row * 5 + col) = "#"c
                    ' Every dot is painted, lit or not, so the off colour forms the background.
                    ' For example, x for the third character (c=2), col 1, at pitch 2 is (2*6+1)*2
                    ' = 26.
                    DrawDot(e.Graphics, (c * CellDots + col) * StepX, row * StepY, If(Lit, m_OnColor, m_OffColor), If(Lit, m_OnColorShadow, m_OffColorShadow))
                Next row
            Next col
        Next c
    End Sub

    ''' <summary>
    ''' The dot's face in Face, with its right and bottom edge in Shadow.
    ''' </summary>
    Private Sub DrawDot(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal Face As Color, ByVal Shadow As Color)
        ' Shadow fills the whole dot first, and the face then covers all of it except the right
        ' and bottom pixel edge.
        Using b As New SolidBrush(Shadow)
            g.FillRectangle(b, x, y, m_DotWidth, m_DotHeight)
        End Using
        Using b As New SolidBrush(Face)
            ' Math.Max keeps a face of at least 1 pixel. With DotWidth and DotHeight both 1, the
            ' face covers the shadow entirely and no edge shows.
            g.FillRectangle(b, x, y, Math.Max(1, m_DotWidth - 1), Math.Max(1, m_DotHeight - 1))
        End Using
    End Sub

End Class
