' Stand-in for the maker's MD library (MD.Common): window stretching, saved window state, auto-sized labels and a highlight frame.
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.Win32

Namespace MD.Common

    ''' <summary>Scales a form's child controls (and its rectangle shapes) with the form's client size.</summary>
    Public Class Stretch
        Private ReadOnly m_Form As Form
        Private ReadOnly m_Exclude As Object
        Private m_Client As Size
        Private ReadOnly m_Controls As New Dictionary(Of Control, Tuple(Of Rectangle, Single))
        Private ReadOnly m_Shapes As New Dictionary(Of RectangleShape, Tuple(Of Rectangle, Integer))

        ''' <param name="exclude">Nothing, or a list of controls left alone.</param>
        Public Sub New(ByVal form As Form, ByVal exclude As Object)
            m_Form = form
            m_Exclude = exclude
        End Sub

        Private Shared Function Skips(ByVal exclude As Object, ByVal c As Control) As Boolean
            Return exclude IsNot Nothing AndAlso CType(exclude, Collections.IEnumerable).Cast(Of Object)().Contains(c)
        End Function

        Public Sub RecordProps()
            m_Client = m_Form.ClientSize
            m_Controls.Clear()
            m_Shapes.Clear()
            For Each c As Control In m_Form.Controls
                If Skips(m_Exclude, c) Then Continue For
                m_Controls(c) = Tuple.Create(c.Bounds, c.Font.Size)
                If TypeOf c Is ShapeContainer Then
                    For Each s As RectangleShape In CType(c, ShapeContainer).Shapes.OfType(Of RectangleShape)()
                        m_Shapes(s) = Tuple.Create(New Rectangle(s.Location, s.Size), s.BorderWidth)
                    Next
                End If
            Next
        End Sub

        Public Sub StretchProps(ByVal exclude As Object)
            Dim cs As Size = m_Form.ClientSize
            If m_Client.Width = 0 OrElse m_Client.Height = 0 OrElse cs.Width = 0 OrElse cs.Height = 0 Then Return
            Dim sx As Double = cs.Width / m_Client.Width, sy As Double = cs.Height / m_Client.Height
            Dim sf As Double = Math.Min(sx, sy)
            For Each p In m_Controls
                If Skips(exclude, p.Key) Then Continue For
                p.Key.Bounds = Scale(p.Value.Item1, sx, sy)
                Dim f As Font = p.Key.Font
                p.Key.Font = New Font(f.FontFamily, CSng(Math.Max(1, p.Value.Item2 * sf)), f.Style, f.Unit)
            Next
            For Each p In m_Shapes
                Dim r As Rectangle = Scale(p.Value.Item1, sx, sy)
                p.Key.Location = r.Location
                p.Key.Size = r.Size
                p.Key.BorderWidth = CInt(Math.Max(1, p.Value.Item2 * sf))
            Next
        End Sub

        Private Shared Function Scale(ByVal r As Rectangle, ByVal sx As Double, ByVal sy As Double) As Rectangle
            Return New Rectangle(CInt(r.X * sx), CInt(r.Y * sy), CInt(r.Width * sx), CInt(r.Height * sy))
        End Function
    End Class

    ''' <summary>Keeps a form's position, size and state in HKCU\Software\(app)\Windows\(window); flips full screen.</summary>
    Public Class WindowState
        Private ReadOnly m_Key As String
        Private ReadOnly m_Form As Form
        Private m_Full As Boolean
        Private m_OldStyle As FormBorderStyle
        Private m_OldState As FormWindowState
        Private m_OldBounds As Rectangle

        Public Sub New(ByVal appName As String, ByVal windowName As String, ByVal form As Form)
            m_Key = "Software\" & appName & "\Windows\" & windowName
            m_Form = form
        End Sub

        Public Sub Load()
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(m_Key)
                If k Is Nothing Then Return
                m_Form.StartPosition = FormStartPosition.Manual
                m_Form.Bounds = New Rectangle(CInt(k.GetValue("Left", m_Form.Left)), CInt(k.GetValue("Top", m_Form.Top)),
                                              CInt(k.GetValue("Width", m_Form.Width)), CInt(k.GetValue("Height", m_Form.Height)))
                m_Form.WindowState = CType(CInt(k.GetValue("State", CInt(m_Form.WindowState))), FormWindowState)
            End Using
        End Sub

        Public Sub Save()
            Dim b As Rectangle = If(m_Full, m_OldBounds, NormalBounds())
            Dim s As FormWindowState = If(m_Full, m_OldState, m_Form.WindowState)
            If s = FormWindowState.Minimized Then s = FormWindowState.Normal
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(m_Key)
                k.SetValue("Left", b.Left)
                k.SetValue("Top", b.Top)
                k.SetValue("Width", b.Width)
                k.SetValue("Height", b.Height)
                k.SetValue("State", CInt(s))
            End Using
        End Sub

        Private Function NormalBounds() As Rectangle
            Return If(m_Form.WindowState = FormWindowState.Normal, m_Form.Bounds, m_Form.RestoreBounds)
        End Function

        Public Sub FlipFullScreen()
            If m_Full Then
                m_Form.FormBorderStyle = m_OldStyle
                m_Form.Bounds = m_OldBounds
                m_Form.WindowState = m_OldState
            Else
                m_OldStyle = m_Form.FormBorderStyle
                m_OldState = m_Form.WindowState
                m_OldBounds = NormalBounds()
                m_Form.FormBorderStyle = FormBorderStyle.None
                m_Form.WindowState = FormWindowState.Normal
                m_Form.Bounds = Screen.FromControl(m_Form).Bounds
            End If
            m_Full = Not m_Full
        End Sub
    End Class

    ''' <summary>Holds a form's layout while its controls are moved, then redraws it once.</summary>
    Public Class RedrawCover
        Private ReadOnly m_Form As Form

        Public Sub New(ByVal form As Form)
            m_Form = form
        End Sub

        Public Sub Cover()
            m_Form.SuspendLayout()
        End Sub

        Public Sub Uncover()
            m_Form.ResumeLayout()
            m_Form.Invalidate(True)
        End Sub
    End Class

    ''' <summary>Gives a group of labels the largest common font size at which every text fits its label.</summary>
    Public Class TextAutoSize
        Private ReadOnly m_Wrap As Boolean
        Private ReadOnly m_Labels As Label()

        Public Sub New(ByVal wrap As Boolean, ByVal ParamArray labels As Label())
            m_Wrap = wrap
            m_Labels = labels
        End Sub

        Private Function Fits(ByVal f As Font) As Boolean
            Dim flags As TextFormatFlags = If(m_Wrap, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
            For Each l As Label In m_Labels
                Dim cs As Size = l.ClientSize
                Dim need As Size = TextRenderer.MeasureText(l.Text, f, New Size(If(m_Wrap, cs.Width, Integer.MaxValue), Integer.MaxValue), flags)
                If need.Width > cs.Width OrElse need.Height > cs.Height Then Return False
            Next
            Return True
        End Function

        ''' <summary>Searches half-point sizes up to the tallest label's height.</summary>
        Public Sub RefreshFont()
            If m_Labels.Length = 0 Then Return
            Dim f0 As Font = m_Labels(0).Font
            Dim lo As Integer = 2, hi As Integer = Math.Max(2, CInt(m_Labels.Max(Function(l) l.ClientSize.Height) * 1.5))
            While lo < hi
                Dim mid As Integer = (lo + hi + 1) \ 2
                Using f As New Font(f0.FontFamily, mid / 2.0F, f0.Style, GraphicsUnit.Point)
                    If Fits(f) Then lo = mid Else hi = mid - 1
                End Using
            End While
            For Each l As Label In m_Labels
                l.Font = New Font(f0.FontFamily, lo / 2.0F, f0.Style, GraphicsUnit.Point)
            Next
        End Sub
    End Class

    ''' <summary>A frame of BackColor drawn around the selected element.</summary>
    Public Class Highlight
        Inherits Control
        Private m_Element As Control

        Public Property HideHighlight As Boolean
        Public Property Thickness As Long
        Public Property ThicknessProportion As Single = 1

        Public Sub New()
            TabStop = False
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public ReadOnly Property Element As Control
            Get
                Return m_Element
            End Get
        End Property

        ''' <summary>Frames element (Nothing: no frame); hide or HideHighlight keep the frame hidden.</summary>
        Public Sub SelectedElement(ByVal element As Control, ByVal hide As Boolean)
            m_Element = element
            Dim t As Integer = CInt(Thickness * ThicknessProportion)
            If element Is Nothing OrElse hide OrElse HideHighlight OrElse t <= 0 Then
                Visible = False
                Return
            End If
            Dim r As Rectangle = element.Bounds
            r.Inflate(t, t)
            Bounds = r
            Dim frame As New Region(New Rectangle(Point.Empty, r.Size))
            frame.Exclude(New Rectangle(t, t, element.Width, element.Height))
            Region = frame
            ' Right behind the element, which draws over the inside where a Region is not honoured (Mono).
            BringToFront()
            Parent.Controls.SetChildIndex(Me, Parent.Controls.GetChildIndex(element))
            Visible = True
        End Sub

        Public Sub SelectNothing()
            SelectedElement(Nothing, False)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Using b As New SolidBrush(BackColor)
                If Region Is Nothing Then e.Graphics.FillRectangle(b, ClientRectangle) Else e.Graphics.FillRegion(b, Region)
            End Using
        End Sub
    End Class

    Public Class CommonFunctions
        ''' <summary>Scales each rectangle shape of container the way WinForms scales controls.</summary>
        Public Shared Sub ScaleShapes(ByVal container As ShapeContainer, ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            For Each s As RectangleShape In container.Shapes.OfType(Of RectangleShape)()
                Dim l As Point = s.Location, z As Size = s.Size
                If (specified And BoundsSpecified.X) <> 0 Then l.X = CInt(l.X * factor.Width)
                If (specified And BoundsSpecified.Y) <> 0 Then l.Y = CInt(l.Y * factor.Height)
                If (specified And BoundsSpecified.Width) <> 0 Then z.Width = CInt(z.Width * factor.Width)
                If (specified And BoundsSpecified.Height) <> 0 Then z.Height = CInt(z.Height * factor.Height)
                s.Location = l
                s.Size = z
            Next
        End Sub
    End Class

End Namespace
