Namespace GALRARIX.LED

''' <summary>
''' How an LEDNumber draws its digits: lit segments, or characters in its FontDigitFont.
''' </summary>
Public Enum LEDTypeEnum
    Segments
    Font
End Enum

''' <summary>
''' A counter display. Its Text stands right-aligned in as many digit cells as MaxValue has digits,
''' in ForeColor on BackColor. Its size follows FontSize, Spacing and the paddings, so it sizes
''' itself again whenever one of them changes.
''' </summary>
Public Class LEDNumber
    Inherits System.Windows.Forms.Control

    ' Segments a to g of a seven-segment digit as bits 0 to 6, for the digits 0 to 9.
    Private Shared ReadOnly SegmentMasks() As Integer = {63, 6, 91, 79, 102, 109, 125, 7, 127, 111}

    Private m_DigitType As LEDTypeEnum = LEDTypeEnum.Segments
    Private m_FontSize As Integer = 75
    Private m_FontDigitFont As Font
    Private m_FontDigitFontIsDefault As Boolean = True
    Private m_MaxValue As Long = 99
    Private m_Spacing As Integer = 15
    Private m_PaddingHoriz As Integer = 10
    Private m_PaddingVertical As Integer = 10

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        FontSize = m_FontSize
    End Sub

    Public Property DigitType As LEDTypeEnum
        Get
            Return m_DigitType
        End Get
        Set(ByVal value As LEDTypeEnum)
            m_DigitType = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The height of a digit in pixels. Until FontDigitFont is set, it follows this size.
    ''' </summary>
    Public Property FontSize As Integer
        Get
            Return m_FontSize
        End Get
        Set(ByVal value As Integer)
            m_FontSize = value
            If m_FontDigitFontIsDefault Then
                m_FontDigitFont = New Font(FontFamily.GenericSansSerif, m_FontSize, FontStyle.Bold, GraphicsUnit.Pixel)
            End If
            ResizeToDigits()
        End Set
    End Property

    Public Property FontDigitFont As Font
        Get
            Return m_FontDigitFont
        End Get
        Set(ByVal value As Font)
            m_FontDigitFont = value
            m_FontDigitFontIsDefault = False
            Invalidate()
        End Set
    End Property

    Public Property MaxValue As Long
        Get
            Return m_MaxValue
        End Get
        Set(ByVal value As Long)
            m_MaxValue = value
            ResizeToDigits()
        End Set
    End Property

    Public Property Spacing As Integer
        Get
            Return m_Spacing
        End Get
        Set(ByVal value As Integer)
            m_Spacing = value
            ResizeToDigits()
        End Set
    End Property

    Public Property PaddingHoriz As Integer
        Get
            Return m_PaddingHoriz
        End Get
        Set(ByVal value As Integer)
            m_PaddingHoriz = value
            ResizeToDigits()
        End Set
    End Property

    Public Property PaddingVertical As Integer
        Get
            Return m_PaddingVertical
        End Get
        Set(ByVal value As Integer)
            m_PaddingVertical = value
            ResizeToDigits()
        End Set
    End Property

    ''' <summary>
    ''' The number of digit cells: as many as MaxValue has digits.
    ''' </summary>
    Friend ReadOnly Property Cells As Integer
        Get
            Return Len(CStr(m_MaxValue))
        End Get
    End Property

    Private ReadOnly Property DigitWidth As Integer
        Get
            Return CInt(Int(m_FontSize * 0.56))
        End Get
    End Property

    Private Sub ResizeToDigits()
        Me.Size = New Size(Cells * DigitWidth + (Cells - 1) * m_Spacing + 2 * m_PaddingHoriz, m_FontSize + 2 * m_PaddingVertical)
        Invalidate()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ''' <summary>
    ''' A click selects the display, as Tab does, so it raises Enter and takes the keys.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
    End Sub

    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        Return keyData = Keys.Up OrElse keyData = Keys.Down OrElse MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim Shown As String = Strings.Right(Text, Cells).PadLeft(Cells)
        Using Brush As New SolidBrush(ForeColor), Centred As New StringFormat(StringFormat.GenericTypographic)
            ' A glyph may be a little wider than its cell; it is not cut off.
            Centred.FormatFlags = StringFormatFlags.NoClip
            Centred.Alignment = StringAlignment.Center
            Centred.LineAlignment = StringAlignment.Center
            For n As Integer = 0 To Cells - 1
                Dim Cell As New Rectangle(m_PaddingHoriz + n * (DigitWidth + m_Spacing), m_PaddingVertical, DigitWidth, m_FontSize)
                If m_DigitType = LEDTypeEnum.Font Then
                    e.Graphics.DrawString(Shown(n), m_FontDigitFont, Brush, Cell, Centred)
                Else
                    DrawSegments(e.Graphics, Brush, Cell, Shown(n))
                End If
            Next
        End Using
    End Sub

    Private Shared Sub DrawSegments(ByVal g As Graphics, ByVal Brush As Brush, ByVal Cell As Rectangle, ByVal Digit As Char)
        Dim Mask As Integer
        If Digit >= "0"c AndAlso Digit <= "9"c Then
            Mask = SegmentMasks(AscW(Digit) - AscW("0"c))
        ElseIf Digit = "-"c Then
            Mask = 64
        Else
            Exit Sub
        End If
        Dim t As Integer = Math.Max(1, Cell.Width \ 6)
        Dim Half As Integer = Cell.Height \ 2
        Dim Across As Integer = Cell.Width - 2 * t
        Dim Down As Integer = Half - t
        Dim Segments() As Rectangle = {
            New Rectangle(Cell.X + t, Cell.Y, Across, t),
            New Rectangle(Cell.Right - t, Cell.Y + t, t, Down),
            New Rectangle(Cell.Right - t, Cell.Y + Half, t, Down),
            New Rectangle(Cell.X + t, Cell.Bottom - t, Across, t),
            New Rectangle(Cell.X, Cell.Y + Half, t, Down),
            New Rectangle(Cell.X, Cell.Y + t, t, Down),
            New Rectangle(Cell.X + t, Cell.Y + Half - t \ 2, Across, t)}
        For s As Integer = 0 To 6
            If (Mask And (1 << s)) <> 0 Then g.FillRectangle(Brush, Segments(s))
        Next
    End Sub

End Class

''' <summary>
''' A time display; Stretch scales the space around its separator.
''' </summary>
Public Class LEDTime
    Inherits LEDNumber

    Public Property PaddingSeparator As Integer
End Class

End Namespace
