' Stand-in for the maker's MD library (MD.Options.TimeSelect): a label and hours/minutes/seconds boxes editing a
' TimeSpan; a box whose maximum is 0 is hidden and the boxes after it take its share of the time.
Namespace MD.Options

    Public Class TimeSelect
        Inherits UserControl
        Public Event TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As TimeSpan)
        Private lbl As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private hours As New NumericUpDown With {.Maximum = 23}
        Private minutes As New NumericUpDown With {.Maximum = 59}
        Private seconds As New NumericUpDown With {.Maximum = 59}
        Private m_Time As TimeSpan, setting As Boolean
        Private lw As Long = 100, bwH As Long = 40, bwM As Long = 40, bwS As Long = 40
        Private Const Gap As Integer = 8

        Private ReadOnly Property Boxes As NumericUpDown()
            Get
                Return {hours, minutes, seconds}
            End Get
        End Property

        Public Sub New()
            Controls.AddRange(New Control() {lbl, hours, minutes, seconds})
            For Each b As NumericUpDown In Boxes
                b.ForeColor = SystemColors.WindowText
                AddHandler b.ValueChanged, Sub() If Not setting Then Check()
            Next
        End Sub

        Public Property TimeLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property LabelFont As Font
            Get
                Return lbl.Font
            End Get
            Set(ByVal value As Font)
                lbl.Font = value
            End Set
        End Property

        Public Property TimeFont As Font
            Get
                Return seconds.Font
            End Get
            Set(ByVal value As Font)
                hours.Font = value : minutes.Font = value : seconds.Font = value
                PerformLayout()
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return lw
            End Get
            Set(ByVal value As Long)
                lw = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidthHours As Long
            Get
                Return bwH
            End Get
            Set(ByVal value As Long)
                bwH = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidthMinutes As Long
            Get
                Return bwM
            End Get
            Set(ByVal value As Long)
                bwM = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidthSeconds As Long
            Get
                Return bwS
            End Get
            Set(ByVal value As Long)
                bwS = value : PerformLayout()
            End Set
        End Property

        Public Property MaxHours As Long
            Get
                Return CLng(hours.Maximum)
            End Get
            Set(ByVal value As Long)
                hours.Maximum = value : PerformLayout()
            End Set
        End Property

        Public Property MaxMinutes As Long
            Get
                Return CLng(minutes.Maximum)
            End Get
            Set(ByVal value As Long)
                minutes.Maximum = value : PerformLayout()
            End Set
        End Property

        Public Property MaxSeconds As Decimal
            Get
                Return seconds.Maximum
            End Get
            Set(ByVal value As Decimal)
                seconds.Maximum = value : PerformLayout()
            End Set
        End Property

        Public Property SecondsDecimals As Integer
            Get
                Return seconds.DecimalPlaces
            End Get
            Set(ByVal value As Integer)
                seconds.DecimalPlaces = value
            End Set
        End Property

        ''' <summary>The time in the boxes; setting it fills them (each clamped to its maximum).</summary>
        Public Property Time As TimeSpan
            Get
                Return m_Time
            End Get
            Set(ByVal value As TimeSpan)
                Dim rest As Decimal = CDec(value.Ticks) / TimeSpan.TicksPerSecond
                setting = True
                hours.Value = Math.Min(Math.Floor(rest / 3600), hours.Maximum)
                rest -= hours.Value * 3600
                minutes.Value = Math.Min(Math.Floor(rest / 60), minutes.Maximum)
                rest -= minutes.Value * 60
                seconds.Value = Math.Min(Math.Round(rest, seconds.DecimalPlaces), seconds.Maximum)
                setting = False
                Check()
            End Set
        End Property

        ' Raises TimeChanged when the boxes now hold another time than the last one known.
        Private Sub Check()
            Dim t As New TimeSpan(CLng((hours.Value * 3600 + minutes.Value * 60 + seconds.Value) * TimeSpan.TicksPerSecond))
            If t = m_Time Then Return
            m_Time = t
            RaiseEvent TimeChanged(Me, t)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lbl.SetBounds(0, 0, CInt(lw), Height)
            Dim x As Integer = CInt(lw), widths As Long() = {bwH, bwM, bwS}
            For i As Integer = 0 To 2
                Dim b As NumericUpDown = Boxes(i)
                b.Visible = b.Maximum > 0
                If b.Maximum = 0 Then Continue For
                If x > lw Then x += Gap
                b.SetBounds(x, 0, CInt(widths(i)), b.Height)
                x += CInt(widths(i))
            Next
            Invalidate()
        End Sub

        ' A colon in each gap between two shown boxes.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim shown As NumericUpDown() = Boxes.Where(Function(b) b.Maximum > 0).ToArray()
            For i As Integer = 1 To shown.Length - 1
                TextRenderer.DrawText(e.Graphics, ":", TimeFont, New Rectangle(shown(i).Left - Gap, 0, Gap, shown(i).Height), ForeColor,
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
            Next
        End Sub
    End Class

End Namespace
