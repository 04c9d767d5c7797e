' Stand-in for the maker's MD library (MD.Timing): a clock counting up or down on real elapsed time.
Namespace MD.Timing

    Public Class TimeKeeper
        Public Enum CountDirectionEnum
            Up = 0
            Down = 1
        End Enum

        Private ReadOnly m_Watch As New System.Diagnostics.Stopwatch
        Private m_Start As TimeSpan
        Private m_Direction As CountDirectionEnum = CountDirectionEnum.Down

        Public Property CountDirection As CountDirectionEnum
            Get
                Return m_Direction
            End Get
            Set(ByVal value As CountDirectionEnum)
                Dim t As TimeSpan = Time
                m_Direction = value
                Time = t
            End Set
        End Property

        ''' <summary>The value set, moved by the time run since; counting down it stops at zero.</summary>
        Public Property Time As TimeSpan
            Get
                If m_Direction = CountDirectionEnum.Up Then Return m_Start + m_Watch.Elapsed
                Dim t As TimeSpan = m_Start - m_Watch.Elapsed
                Return If(t < TimeSpan.Zero, TimeSpan.Zero, t)
            End Get
            Set(ByVal value As TimeSpan)
                m_Start = value
                If m_Watch.IsRunning Then m_Watch.Restart() Else m_Watch.Reset()
            End Set
        End Property

        Public ReadOnly Property Running As Boolean
            Get
                Return m_Watch.IsRunning
            End Get
        End Property

        Public Sub Start()
            m_Watch.Start()
        End Sub

        Public Sub [Stop]()
            m_Start = Time
            m_Watch.Reset()
        End Sub
    End Class

End Namespace
