' Stand-in for the maker's LED display library (GALRARIX.LED), which can't be had here.
Namespace GALRARIX.LED

    ''' <summary>
    ''' A whole number shown as LED digits: as many places as MaxValue has digits, the number
    ''' right-aligned in them.
    ''' </summary>
    Public Class LEDNumber
        Inherits LEDDisplay

        Private m_lMaxValue As Long = 99

        ''' <summary>
        ''' The largest number shown; its number of digits is the number of places.
        ''' </summary>
        Public Property MaxValue() As Long
            Get
                Return m_lMaxValue
            End Get
            Set(ByVal value As Long)
                m_lMaxValue = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The number shown (0 when the Text is no number). Set, it is held within 0 to MaxValue.
        ''' </summary>
        Public Property Value() As Long
            Get
                Dim lValue As Long
                If Long.TryParse(Text.Trim(), lValue) Then Return lValue
                Return 0
            End Get
            Set(ByVal value As Long)
                Text = CStr(Math.Min(Math.Max(0, value), m_lMaxValue))
            End Set
        End Property

        Protected Overrides Function Places() As String
            ' A longer Text gets more places rather than being cut.
            Dim sText As String = Text.Trim()
            Return sText.PadLeft(Math.Max(CStr(m_lMaxValue).Length, sText.Length))
        End Function

    End Class

End Namespace
