Imports GALRARIX.LED

''' <summary>
''' One number of the game, a score or the period, shown on the same display of both windows.
''' The displays hold it within their range (0 to MaxValue).
''' </summary>
Friend Class LEDValue

    Private m_oDisplays() As LEDNumber

    Public Sub New(ByVal ParamArray Displays() As LEDNumber)
        m_oDisplays = Displays
    End Sub

    Public Property Value() As Long
        Get
            Return m_oDisplays(0).Value
        End Get
        Set(ByVal value As Long)
            For Each oDisplay As LEDNumber In m_oDisplays
                oDisplay.Value = value
            Next
        End Set
    End Property

End Class
