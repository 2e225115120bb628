' Stand-in for the maker's LED display library (GALRARIX.LED), which can't be had here.
Namespace GALRARIX.LED

    ''' <summary>
    ''' A time such as "12:00" shown as LED digits, its parts split by separator dots.
    ''' </summary>
    Public Class LEDTime
        Inherits LEDDisplay

        ''' <summary>
        ''' How the Text is read.
        ''' </summary>
        Public Enum TextModeEnum
            ''' <summary>Split at ':' into Parts, each right-aligned in its own places.</summary>
            Interpreted = 0
        End Enum

        Private m_iPaddingSeparator As Integer
        Private m_alParts As Long() = {99, 99}
        Private m_oSeparatorColor As Color = Color.White
        Private m_bShowSeparators As Boolean = True
        Private m_eTextMode As TextModeEnum = TextModeEnum.Interpreted

        ''' <summary>
        ''' Pixels on each side of a separator.
        ''' </summary>
        Public Property PaddingSeparator() As Integer
            Get
                Return m_iPaddingSeparator
            End Get
            Set(ByVal value As Integer)
                m_iPaddingSeparator = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The largest value of each part, e.g. {99, 99}; its number of digits is the part's
        ''' number of places.
        ''' </summary>
        Public Property Parts() As Long()
            Get
                Return m_alParts
            End Get
            Set(ByVal value As Long())
                m_alParts = value
                Invalidate()
            End Set
        End Property

        Public Property SeparatorColor() As Color
            Get
                Return m_oSeparatorColor
            End Get
            Set(ByVal value As Color)
                m_oSeparatorColor = value
                Invalidate()
            End Set
        End Property

        Public Property ShowSeparators() As Boolean
            Get
                Return m_bShowSeparators
            End Get
            Set(ByVal value As Boolean)
                m_bShowSeparators = value
            End Set
        End Property

        Public Property TextMode() As TextModeEnum
            Get
                Return m_eTextMode
            End Get
            Set(ByVal value As TextModeEnum)
                m_eTextMode = value
            End Set
        End Property

        Protected Overrides Function Places() As String
            ' The Text's pieces fill the parts from the right, so "45" with two parts is seconds. A
            ' longer piece gets more places rather than being cut.
            Dim asPieces As String() = Text.Split(":"c)
            Dim oPlaces As New System.Text.StringBuilder
            For i As Integer = 0 To m_alParts.Length - 1
                Dim iPiece As Integer = asPieces.Length - m_alParts.Length + i
                Dim sPiece As String = If(iPiece >= 0, asPieces(iPiece).Trim(), "")
                Dim iWidth As Integer = CStr(Math.Max(0, m_alParts(i))).Length
                If i > 0 Then oPlaces.Append(":"c)
                oPlaces.Append(sPiece.PadLeft(iWidth))
            Next
            Return oPlaces.ToString()
        End Function

        Protected Overrides Function SeparatorGap() As Integer
            Return m_iPaddingSeparator
        End Function

        Protected Overrides Sub DrawSeparator(ByVal g As Graphics, ByVal Cell As RectangleF, ByVal DotColor As Color)
            MyBase.DrawSeparator(g, Cell, m_oSeparatorColor)
        End Sub

    End Class

End Namespace
