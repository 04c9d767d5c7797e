' Stand-in for the maker's MD library (MD.LED): number and time displays drawn as seven-segment or font digits.
Imports System.ComponentModel

Namespace MD.LED

    Public Enum LEDTypeEnum
        Segments = 0
        Font = 1
    End Enum

    ''' <summary>Layout and drawing shared by LEDNumber and LEDTime.</summary>
    Friend Module LEDPainter
        ' Lit segments of 0-9, bit 0 = top, then top right, bottom right, bottom, bottom left, top left, middle.
        Private ReadOnly Masks As Integer() = {&H3F, &H6, &H5B, &H4F, &H66, &H6D, &H7D, &H7, &H7F, &H6F}

        ''' <summary>s right-aligned in n characters (its last n when longer).</summary>
        Friend Function Fit(ByVal s As String, ByVal n As Integer) As String
            s = If(s, "").PadLeft(n)
            Return s.Substring(s.Length - n)
        End Function

        ''' <summary>Makes ctl its form's active control, so it takes focus and raises Enter (Mono's Focus alone does not).</summary>
        Friend Sub TakeFocus(ByVal ctl As Control)
            Dim c As IContainerControl = If(ctl.Parent Is Nothing, Nothing, ctl.Parent.GetContainerControl())
            If c IsNot Nothing AndAlso c.ActiveControl IsNot ctl Then c.ActiveControl = ctl
        End Sub

        ''' <summary>Draws s on ctl: each ":" is a separator, every other character one digit cell.</summary>
        Friend Sub DrawLED(ByVal g As Graphics, ByVal ctl As Control, ByVal s As String, ByVal type As LEDTypeEnum,
                         ByVal font As Font, ByVal fontSize As Integer, ByVal padH As Integer, ByVal padV As Integer,
                         ByVal spacing As Integer, Optional ByVal padSep As Integer = 0,
                         Optional ByVal showSep As Boolean = False, Optional ByVal sepColor As Color = Nothing)
            Dim r As Rectangle = ctl.ClientRectangle
            r.Inflate(-padH, -padV)
            Dim ns As Integer = s.Count(Function(c) c = ":"c), nd As Integer = s.Length - ns
            Dim h As Single = r.Height, dot As Single = Math.Max(2.0F, r.Height / 10.0F)
            Dim sepW As Single = 2 * padSep + dot
            Dim w As Single = (r.Width - ns * sepW - spacing * (nd - 1 - ns)) / nd
            If nd = 0 OrElse h <= 0 OrElse w <= 0 Then Return
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim x As Single = r.X, after As Boolean = False
            Using lit As New SolidBrush(ctl.ForeColor), unlit As New SolidBrush(Color.FromArgb(40, ctl.ForeColor)),
                  sep As New SolidBrush(If(sepColor.IsEmpty, ctl.ForeColor, sepColor))
                For Each c As Char In s
                    If c = ":"c Then
                        If showSep Then
                            g.FillEllipse(sep, x + padSep, r.Y + h / 3 - dot / 2, dot, dot)
                            g.FillEllipse(sep, x + padSep, r.Y + 2 * h / 3 - dot / 2, dot, dot)
                        End If
                        x += sepW
                        after = False
                        Continue For
                    End If
                    If after Then x += spacing
                    Dim cell As New RectangleF(x, r.Y, w, h)
                    If type = LEDTypeEnum.Segments Then
                        DrawSegments(g, c, cell, lit, unlit)
                    ElseIf c <> " "c Then
                        Using f As New Font(If(font, ctl.Font).FontFamily, Math.Max(1.0F, h * fontSize / 100.0F), If(font, ctl.Font).Style, GraphicsUnit.Pixel),
                              sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                            g.DrawString(c, f, lit, cell, sf)
                        End Using
                    End If
                    x += w
                    after = True
                Next
            End Using
        End Sub

        Private Sub DrawSegments(ByVal g As Graphics, ByVal c As Char, ByVal cell As RectangleF, ByVal lit As Brush, ByVal unlit As Brush)
            Dim m As Integer = If(c >= "0"c AndAlso c <= "9"c, Masks(AscW(c) - 48), If(c = "-"c, &H40, 0))
            Dim t As Single = Math.Max(2.0F, Math.Min(cell.Width / 5, cell.Height / 10))
            Dim xl As Single = cell.Left + t / 2, xr As Single = cell.Right - t / 2
            Dim yt As Single = cell.Top + t / 2, ym As Single = cell.Top + cell.Height / 2, yb As Single = cell.Bottom - t / 2
            Dim segs As PointF()() = {Bar(xl, yt, xr, yt, t), Bar(xr, yt, xr, ym, t), Bar(xr, ym, xr, yb, t), Bar(xl, yb, xr, yb, t),
                                      Bar(xl, ym, xl, yb, t), Bar(xl, yt, xl, ym, t), Bar(xl, ym, xr, ym, t)}
            For i As Integer = 0 To 6
                g.FillPolygon(If(((m >> i) And 1) = 1, lit, unlit), segs(i))
            Next
        End Sub

        ''' <summary>A horizontal or vertical segment of thickness t with pointed ends, a small gap short of both ends.</summary>
        Private Function Bar(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal t As Single) As PointF()
            Dim h As Single = t / 2, gap As Single = t / 4
            If y1 = y2 Then
                x1 += gap : x2 -= gap
                Return {New PointF(x1, y1), New PointF(x1 + h, y1 - h), New PointF(x2 - h, y1 - h),
                        New PointF(x2, y1), New PointF(x2 - h, y1 + h), New PointF(x1 + h, y1 + h)}
            End If
            y1 += gap : y2 -= gap
            Return {New PointF(x1, y1), New PointF(x1 + h, y1 + h), New PointF(x1 + h, y2 - h),
                    New PointF(x1, y2), New PointF(x1 - h, y2 - h), New PointF(x1 - h, y1 + h)}
        End Function
    End Module

    ''' <summary>What LEDNumber and LEDTime share: their look, focus and repainting.</summary>
    Public MustInherit Class LEDDisplay
        Inherits UserControl
        Private m_Type As LEDTypeEnum

        Public Property FontDigitFont As Font
        Public Property FontSize As Integer = 100
        Public Property PaddingHoriz As Integer
        Public Property PaddingVertical As Integer
        Public Property Spacing As Integer

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            TabStop = True
        End Sub

        Public Property DigitType As LEDTypeEnum
            Get
                Return m_Type
            End Get
            Set(ByVal value As LEDTypeEnum)
                m_Type = value : Invalidate()
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value : Invalidate()
            End Set
        End Property

        ''' <summary>The arrows reach the form's KeyDown instead of moving focus.</summary>
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            TakeFocus(Me)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            TakeFocus(Me)
        End Sub
    End Class

    Public Class LEDNumber
        Inherits LEDDisplay

        Public Property MaxValue As Long = 99

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawLED(e.Graphics, Me, Fit(Text, CStr(MaxValue).Length), DigitType, FontDigitFont, FontSize, PaddingHoriz, PaddingVertical, Spacing)
        End Sub
    End Class

    Public Class LEDTime
        Inherits LEDDisplay

        Public Enum TextModeEnum
            Interpreted = 0
        End Enum

        Public Property TextMode As TextModeEnum
        Public Property Parts As Long() = {99, 99}
        Public Property ShowSeparators As Boolean = True
        Public Property SeparatorColor As Color
        Public Property PaddingSeparator As Integer

        ''' <summary>Paints the time (Text, e.g. "8:00") split at ":" into Parts; missing leading parts show blank.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim given As String() = If(Text, "").Split(":"c)
            Dim shown As New List(Of String)
            For i As Integer = 0 To Parts.Length - 1
                Dim j As Integer = given.Length - Parts.Length + i
                shown.Add(Fit(If(j >= 0, given(j), ""), CStr(Parts(i)).Length))
            Next
            DrawLED(e.Graphics, Me, String.Join(":", shown), DigitType, FontDigitFont, FontSize, PaddingHoriz, PaddingVertical, Spacing,
                  PaddingSeparator, ShowSeparators, SeparatorColor)
        End Sub
    End Class

End Namespace
