' Stand-in for the maker's timing library (GALRARIX.Timing), which can't be had here.
Namespace GALRARIX.Timing

    ''' <summary>
    ''' A clock that runs up or down from a set time while it is started. Its time can be read at
    ''' any moment and never goes below zero.
    ''' </summary>
    Public Class TimeKeeper

        Public Enum CountDirectionEnum
            Up = 0
            Down = 1
        End Enum

        Private m_tsTime As TimeSpan = TimeSpan.Zero
        Private m_oRunning As New Diagnostics.Stopwatch
        Private m_eCountDirection As CountDirectionEnum = CountDirectionEnum.Down

        Public Property CountDirection() As CountDirectionEnum
            Get
                Return m_eCountDirection
            End Get
            Set(ByVal value As CountDirectionEnum)
                ' The time so far is kept, so the clock turns round where it stands.
                Me.Time = Me.Time
                m_eCountDirection = value
            End Set
        End Property

        Public Property Time() As TimeSpan
            Get
                Dim tsTime As TimeSpan
                If m_eCountDirection = CountDirectionEnum.Up Then
                    tsTime = m_tsTime + m_oRunning.Elapsed
                Else
                    tsTime = m_tsTime - m_oRunning.Elapsed
                End If
                If tsTime < TimeSpan.Zero Then tsTime = TimeSpan.Zero
                Return tsTime
            End Get
            Set(ByVal value As TimeSpan)
                If value < TimeSpan.Zero Then value = TimeSpan.Zero
                m_tsTime = value
                If m_oRunning.IsRunning Then
                    m_oRunning.Restart()
                Else
                    m_oRunning.Reset()
                End If
            End Set
        End Property

        Public ReadOnly Property Running() As Boolean
            Get
                Return m_oRunning.IsRunning
            End Get
        End Property

        Public Sub StartTiming()
            m_oRunning.Start()
        End Sub

        Public Sub StopTiming()
            ' The time reached is kept and the clock waits there.
            Dim tsTime As TimeSpan = Me.Time
            m_oRunning.Reset()
            m_tsTime = tsTime
        End Sub

    End Class

End Namespace
