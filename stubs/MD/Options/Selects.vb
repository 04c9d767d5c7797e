' Stand-in for the maker's MD library (MD.Options): small option editors, each a label and its input, raising
' its change event whenever the value really changes (by the user or by code).
Imports System.ComponentModel
Imports System.IO

Namespace MD.Options

    ''' <summary>A label and a box showing a key; click the box, then press any key to take it.</summary>
    Public Class KeySelect
        Inherits UserControl
        Public Event KeyChanged(ByRef sender As KeySelect, ByVal NewKey As Keys)
        Private lbl As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private box As New TextBox With {.ReadOnly = True}
        Private btnRemove As New Button With {.Text = "Remove", .Visible = False}
        Private m_Key As Keys, lw As Integer = 150, bw As Integer = 100, capturing As Boolean, normalBack As Color
        Public Property KeyName As String = ""
        Public Property BackColorActive As Color = Color.Yellow

        Public Sub New()
            btnRemove.Font = New Font(Font.FontFamily, 7)
            Controls.AddRange(New Control() {lbl, box, btnRemove})
            AddHandler box.Click, Sub() StartCapture()
            AddHandler box.Leave, Sub() EndCapture()
            AddHandler btnRemove.Click, Sub() KeyCode = Keys.None
        End Sub

        Public Property KeyLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property KeyCode As Keys
            Get
                Return m_Key
            End Get
            Set(ByVal value As Keys)
                box.Text = If(value = Keys.None, "", value.ToString())
                If value = m_Key Then Return
                m_Key = value
                RaiseEvent KeyChanged(Me, value)
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return lw
            End Get
            Set(ByVal value As Integer)
                lw = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidth As Integer
            Get
                Return bw
            End Get
            Set(ByVal value As Integer)
                bw = value : PerformLayout()
            End Set
        End Property

        Public Property RemoveButtonVisible As Boolean
            Get
                Return btnRemove.Visible
            End Get
            Set(ByVal value As Boolean)
                btnRemove.Visible = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lbl.SetBounds(0, 0, lw, Height)
            box.SetBounds(lw, 0, bw, Height)
            btnRemove.SetBounds(lw + bw + 2, 0, 60, Height)
        End Sub

        Private Sub StartCapture()
            If capturing Then Return
            capturing = True
            normalBack = box.BackColor
            box.BackColor = BackColorActive
        End Sub

        Private Sub EndCapture()
            If Not capturing Then Return
            capturing = False
            box.BackColor = normalBack
        End Sub

        ' Every key reaches this first, arrows and Tab included, so the next key pressed is taken as it is.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If Not capturing Then Return MyBase.ProcessCmdKey(msg, keyData)
            EndCapture()
            KeyCode = keyData And Keys.KeyCode
            Return True
        End Function
    End Class

    ''' <summary>A label above a colour swatch and a button opening a ColorDialog.</summary>
    Public Class ColorSelect
        Inherits UserControl
        Public Event ColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)
        Private lbl As New Label With {.TextAlign = ContentAlignment.BottomLeft}
        Private swatch As New Panel With {.BorderStyle = BorderStyle.FixedSingle}
        Private btnChange As New Button With {.Text = "Change", .UseVisualStyleBackColor = True}
        Private m_Color As Color = Color.Empty

        Public Sub New()
            Controls.AddRange(New Control() {lbl, swatch, btnChange})
            AddHandler btnChange.Click, AddressOf ChangeClick
        End Sub

        Public Property ColorLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        Public Property SelectedColor As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                If value.ToArgb = m_Color.ToArgb AndAlso value.IsEmpty = m_Color.IsEmpty Then Return
                m_Color = value
                swatch.BackColor = value
                RaiseEvent ColorChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim t As Integer = Height \ 2 - 3
            lbl.SetBounds(0, 0, Width, t)
            swatch.SetBounds(0, t + 1, Math.Max(Width - 62, 10), Height - t - 1)
            btnChange.SetBounds(Width - 60, t, 60, Height - t)
        End Sub

        Private Sub ChangeClick(ByVal sender As Object, ByVal e As EventArgs)
            Using d As New ColorDialog With {.Color = m_Color, .FullOpen = True}
                If d.ShowDialog(Me) = DialogResult.OK Then SelectedColor = d.Color
            End Using
        End Sub
    End Class

    ''' <summary>A label and a text box; TextChanged follows the box.</summary>
    Public Class TextSelect
        Inherits UserControl
        Private lbl As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private box As New TextBox
        Private lw As Integer = 100, bw As Integer = 100

        Public Sub New()
            Controls.AddRange(New Control() {lbl, box})
            AddHandler box.TextChanged, Sub() OnTextChanged(EventArgs.Empty)
        End Sub

        Public Property TextLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return If(box Is Nothing, "", box.Text)
            End Get
            Set(ByVal value As String)
                If box IsNot Nothing AndAlso If(value, "") <> box.Text Then box.Text = value
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return lw
            End Get
            Set(ByVal value As Integer)
                lw = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidth As Integer
            Get
                Return bw
            End Get
            Set(ByVal value As Integer)
                bw = value : PerformLayout()
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return box.MaxLength
            End Get
            Set(ByVal value As Integer)
                box.MaxLength = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return box.SelectionStart
            End Get
            Set(ByVal value As Integer)
                box.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return box.SelectionLength
            End Get
            Set(ByVal value As Integer)
                box.SelectionLength = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lbl.SetBounds(0, 0, lw, Height)
            box.SetBounds(lw, 0, bw, Height)
        End Sub
    End Class

    ''' <summary>A label and Change/Clear buttons on the left, a preview of the picture file on the right.</summary>
    Public Class PictureSelect
        Inherits UserControl
        Public Event PictureChanged(ByRef sender As PictureSelect, ByVal NewPicture As String)
        Private lbl As New Label
        Private btnChange As New Button With {.Text = "Change", .UseVisualStyleBackColor = True}
        Private btnClear As New Button With {.Text = "Clear", .UseVisualStyleBackColor = True}
        Private preview As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}
        Private m_Picture As String = "", m_Size As New Size(125, 125)

        Public Sub New()
            Controls.AddRange(New Control() {lbl, btnChange, btnClear, preview})
            AddHandler btnChange.Click, AddressOf ChangeClick
            AddHandler btnClear.Click, Sub() Picture = ""
        End Sub

        Public Property PictureLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        Public Property ClearButtonText As String
            Get
                Return btnClear.Text
            End Get
            Set(ByVal value As String)
                btnClear.Text = value
            End Set
        End Property

        Public Property PictureSize As Size
            Get
                Return m_Size
            End Get
            Set(ByVal value As Size)
                m_Size = value : PerformLayout()
            End Set
        End Property

        ''' <summary>Path of the picture file; "" (or Nothing) for none.</summary>
        Public Property Picture As String
            Get
                Return m_Picture
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                If value = m_Picture Then Return
                m_Picture = value
                Dim old As Image = preview.Image
                preview.Image = Nothing
                If old IsNot Nothing Then old.Dispose()
                ' A copy, so the file is not kept open.
                If value <> "" AndAlso File.Exists(value) Then
                    Using b As New Bitmap(value)
                        preview.Image = New Bitmap(b)
                    End Using
                End If
                RaiseEvent PictureChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = Math.Max(Width - m_Size.Width - 4, 40)
            lbl.SetBounds(0, 0, w, 18)
            btnChange.SetBounds(0, 20, w, 23)
            btnClear.SetBounds(0, 47, w, 23)
            preview.SetBounds(w + 4, 0, m_Size.Width, m_Size.Height)
        End Sub

        Private Sub ChangeClick(ByVal sender As Object, ByVal e As EventArgs)
            Using d As New OpenFileDialog With {.Filter = "Pictures|*.bmp;*.gif;*.jpg;*.jpeg;*.png|All files|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then Picture = d.FileName
            End Using
        End Sub
    End Class

    ''' <summary>A label above the sound file's name and Change/Clear/Default buttons.</summary>
    Public Class SoundSelect
        Inherits UserControl
        Public Event SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)
        Public Event DefaultClicked(ByRef sender As SoundSelect)
        Private lbl As New Label With {.TextAlign = ContentAlignment.BottomLeft}
        Private box As New TextBox With {.ReadOnly = True}
        Private btnChange As New Button With {.Text = "Change", .UseVisualStyleBackColor = True}
        Private btnClear As New Button With {.Text = "Clear", .UseVisualStyleBackColor = True}
        Private btnDefault As New Button With {.Text = "Default", .UseVisualStyleBackColor = True}
        Private m_Sound As String = "", fw As Integer = 100

        Public Sub New()
            Controls.AddRange(New Control() {lbl, box, btnChange, btnClear, btnDefault})
            AddHandler btnChange.Click, AddressOf ChangeClick
            AddHandler btnClear.Click, Sub() Sound = ""
            AddHandler btnDefault.Click, Sub() RaiseEvent DefaultClicked(Me)
        End Sub

        Public Property SoundLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        Public Property ClearButtonText As String
            Get
                Return btnClear.Text
            End Get
            Set(ByVal value As String)
                btnClear.Text = value
            End Set
        End Property

        Public Property DefaultButtonText As String
            Get
                Return btnDefault.Text
            End Get
            Set(ByVal value As String)
                btnDefault.Text = value
            End Set
        End Property

        Public Property FileNameWidth As Integer
            Get
                Return fw
            End Get
            Set(ByVal value As Integer)
                fw = value : PerformLayout()
            End Set
        End Property

        ''' <summary>Path of the sound file; "" (or Nothing) for none.</summary>
        Public Property Sound As String
            Get
                Return m_Sound
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                If value = m_Sound Then Return
                m_Sound = value
                box.Text = Path.GetFileName(value)
                RaiseEvent SoundChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim t As Integer = Height \ 2 - 3, h As Integer = Height - Height \ 2 + 3
            Dim w As Integer = Math.Max((Width - fw - 2) \ 3, 20)
            lbl.SetBounds(0, 0, Width, t)
            box.SetBounds(0, t + 1, fw, h)
            btnChange.SetBounds(fw + 2, t, w, h)
            btnClear.SetBounds(fw + 2 + w, t, w, h)
            btnDefault.SetBounds(fw + 2 + 2 * w, t, w, h)
        End Sub

        Private Sub ChangeClick(ByVal sender As Object, ByVal e As EventArgs)
            Using d As New OpenFileDialog With {.Filter = "Sounds (*.wav)|*.wav|All files|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then Sound = d.FileName
            End Using
        End Sub
    End Class

    ''' <summary>A label above a ComboBox (Segments, Font), with a sample digit "8" beside it.</summary>
    Public Class DigitTypeSelect
        Inherits UserControl
        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As MD.LED.LEDTypeEnum)
        Private lbl As New Label With {.TextAlign = ContentAlignment.BottomLeft}
        Private combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private sample As New MD.LED.LEDNumber With {.MaxValue = 9, .Text = "8", .BackColor = Color.Black,
            .ForeColor = Color.Red, .FontSize = 100, .PaddingHoriz = 2, .PaddingVertical = 2, .TabStop = False}
        Private m_Setting As MD.LED.LEDTypeEnum = MD.LED.LEDTypeEnum.Segments, bw As Integer = 120, m_DigitSize As Integer = 45

        Public Sub New()
            combo.Items.AddRange(New Object() {"Segments", "Font"})
            combo.SelectedIndex = 0
            sample.FontDigitFont = Font
            Controls.AddRange(New Control() {lbl, combo, sample})
            AddHandler combo.SelectedIndexChanged, Sub() DigitTypeSetting = CType(combo.SelectedIndex, MD.LED.LEDTypeEnum)
        End Sub

        Public Property DigitTypeLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property BoxWidth As Integer
            Get
                Return bw
            End Get
            Set(ByVal value As Integer)
                bw = value : PerformLayout()
            End Set
        End Property

        ''' <summary>Height in pixels of the sample digit.</summary>
        Public Property DigitSize As Integer
            Get
                Return m_DigitSize
            End Get
            Set(ByVal value As Integer)
                m_DigitSize = value : PerformLayout()
            End Set
        End Property

        Public Property DigitTypeSetting As MD.LED.LEDTypeEnum
            Get
                Return m_Setting
            End Get
            Set(ByVal value As MD.LED.LEDTypeEnum)
                combo.SelectedIndex = CInt(value)
                sample.DigitType = value
                If value = m_Setting Then Return
                m_Setting = value
                RaiseEvent DigitTypeChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lbl.SetBounds(0, 0, bw, 16)
            combo.SetBounds(0, 18, bw, combo.Height)
            sample.SetBounds(bw + 4, 0, m_DigitSize * 2 \ 3, m_DigitSize)
        End Sub
    End Class

    ''' <summary>A label and a ComboBox (Up, Down) for the direction a clock counts.</summary>
    Public Class ClockDirectionSelect
        Inherits UserControl
        Public Event ClockDirectionChanged(ByRef sender As ClockDirectionSelect, ByVal NewSetting As MD.Timing.TimeKeeper.CountDirectionEnum)
        Private lbl As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private m_Setting As MD.Timing.TimeKeeper.CountDirectionEnum = MD.Timing.TimeKeeper.CountDirectionEnum.Down
        Private lw As Integer = 100, bw As Integer = 100

        Public Sub New()
            combo.Items.AddRange(New Object() {"Up", "Down"})
            combo.SelectedIndex = CInt(m_Setting)
            Controls.AddRange(New Control() {lbl, combo})
            AddHandler combo.SelectedIndexChanged, Sub() ClockDirectionSetting = CType(combo.SelectedIndex, MD.Timing.TimeKeeper.CountDirectionEnum)
        End Sub

        Public Property ClockDirectionLabel As String
            Get
                Return lbl.Text
            End Get
            Set(ByVal value As String)
                lbl.Text = value
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return lw
            End Get
            Set(ByVal value As Integer)
                lw = value : PerformLayout()
            End Set
        End Property

        Public Property BoxWidth As Integer
            Get
                Return bw
            End Get
            Set(ByVal value As Integer)
                bw = value : PerformLayout()
            End Set
        End Property

        Public Property ClockDirectionSetting As MD.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return m_Setting
            End Get
            Set(ByVal value As MD.Timing.TimeKeeper.CountDirectionEnum)
                combo.SelectedIndex = CInt(value)
                If value = m_Setting Then Return
                m_Setting = value
                RaiseEvent ClockDirectionChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lbl.SetBounds(0, 0, lw, Height)
            combo.SetBounds(lw, 0, bw, combo.Height)
        End Sub
    End Class

End Namespace
