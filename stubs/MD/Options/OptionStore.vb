' Stand-in for the maker's MD library (MD.Options): a store of named options by kind, with defaults, copy and
' registry save/load, plus the transfers that tie KeySelect and ColorSelect controls to the store.
Imports System.Globalization
Imports Microsoft.Win32

Namespace MD.Options

    Public Class OptionStore
        Private Shared ReadOnly Kinds As String() = {"Text", "Picture", "Sound", "Time", "DigitType", "ClockDirection", "Key", "Color"}
        ' Per kind: option name -> value as a string (Time "c" format, Color ARGB, enums as integers).
        Private Values(7), Defaults(7) As Dictionary(Of String, String)

        Public Sub New()
            For i As Integer = 0 To 7
                Values(i) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Defaults(i) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Next
        End Sub

        Private Function GetS(ByVal kind As Integer, ByVal name As String, ByVal dflt As Boolean) As String
            Dim s As String = Nothing
            If dflt OrElse Not Values(kind).TryGetValue(name, s) Then Defaults(kind).TryGetValue(name, s)
            Return If(s, "")
        End Function

        Private Sub SetS(ByVal kind As Integer, ByVal name As String, ByVal dflt As Boolean, ByVal value As Object)
            Dim s As String
            If TypeOf value Is TimeSpan Then
                s = CType(value, TimeSpan).ToString("c", CultureInfo.InvariantCulture)
            ElseIf TypeOf value Is System.Drawing.Color Then
                s = If(CType(value, System.Drawing.Color).IsEmpty, "", CType(value, System.Drawing.Color).ToArgb.ToString(CultureInfo.InvariantCulture))
            ElseIf TypeOf value Is [Enum] Then
                s = CInt(value).ToString(CultureInfo.InvariantCulture)
            Else
                s = If(CStr(value), "")
            End If
            If dflt Then Defaults(kind)(name) = s Else Values(kind)(name) = s
        End Sub

        Private Shared Function Num(ByVal s As String) As Integer
            Return If(s = "", 0, Integer.Parse(s, CultureInfo.InvariantCulture))
        End Function

        Private Shared Function ToTime(ByVal s As String) As TimeSpan
            Return If(s = "", TimeSpan.Zero, TimeSpan.ParseExact(s, "c", CultureInfo.InvariantCulture))
        End Function

        Private Shared Function ToColor(ByVal s As String) As System.Drawing.Color
            Return If(s = "", System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(Num(s)))
        End Function

        Public Property Text(ByVal name As String) As String
            Get
                Return GetS(0, name, False)
            End Get
            Set(ByVal value As String)
                SetS(0, name, False, value)
            End Set
        End Property

        Public Property TextDefault(ByVal name As String) As String
            Get
                Return GetS(0, name, True)
            End Get
            Set(ByVal value As String)
                SetS(0, name, True, value)
            End Set
        End Property

        Public Property Picture(ByVal name As String) As String
            Get
                Return GetS(1, name, False)
            End Get
            Set(ByVal value As String)
                SetS(1, name, False, value)
            End Set
        End Property

        Public Property PictureDefault(ByVal name As String) As String
            Get
                Return GetS(1, name, True)
            End Get
            Set(ByVal value As String)
                SetS(1, name, True, value)
            End Set
        End Property

        Public Property Sound(ByVal name As String) As String
            Get
                Return GetS(2, name, False)
            End Get
            Set(ByVal value As String)
                SetS(2, name, False, value)
            End Set
        End Property

        Public Property SoundDefault(ByVal name As String) As String
            Get
                Return GetS(2, name, True)
            End Get
            Set(ByVal value As String)
                SetS(2, name, True, value)
            End Set
        End Property

        Public Property Time(ByVal name As String) As TimeSpan
            Get
                Return ToTime(GetS(3, name, False))
            End Get
            Set(ByVal value As TimeSpan)
                SetS(3, name, False, value)
            End Set
        End Property

        Public Property TimeDefault(ByVal name As String) As TimeSpan
            Get
                Return ToTime(GetS(3, name, True))
            End Get
            Set(ByVal value As TimeSpan)
                SetS(3, name, True, value)
            End Set
        End Property

        Public Property DigitType(ByVal name As String) As MD.LED.LEDTypeEnum
            Get
                Return CType(Num(GetS(4, name, False)), MD.LED.LEDTypeEnum)
            End Get
            Set(ByVal value As MD.LED.LEDTypeEnum)
                SetS(4, name, False, value)
            End Set
        End Property

        Public Property DigitTypeDefault(ByVal name As String) As MD.LED.LEDTypeEnum
            Get
                Return CType(Num(GetS(4, name, True)), MD.LED.LEDTypeEnum)
            End Get
            Set(ByVal value As MD.LED.LEDTypeEnum)
                SetS(4, name, True, value)
            End Set
        End Property

        Public Property ClockDirection(ByVal name As String) As MD.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return CType(Num(GetS(5, name, False)), MD.Timing.TimeKeeper.CountDirectionEnum)
            End Get
            Set(ByVal value As MD.Timing.TimeKeeper.CountDirectionEnum)
                SetS(5, name, False, value)
            End Set
        End Property

        Public Property ClockDirectionDefault(ByVal name As String) As MD.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return CType(Num(GetS(5, name, True)), MD.Timing.TimeKeeper.CountDirectionEnum)
            End Get
            Set(ByVal value As MD.Timing.TimeKeeper.CountDirectionEnum)
                SetS(5, name, True, value)
            End Set
        End Property

        Public Property Key(ByVal name As String) As Keys
            Get
                Return CType(Num(GetS(6, name, False)), Keys)
            End Get
            Set(ByVal value As Keys)
                SetS(6, name, False, value)
            End Set
        End Property

        Public Property KeyDefault(ByVal name As String) As Keys
            Get
                Return CType(Num(GetS(6, name, True)), Keys)
            End Get
            Set(ByVal value As Keys)
                SetS(6, name, True, value)
            End Set
        End Property

        Public Property Color(ByVal name As String) As System.Drawing.Color
            Get
                Return ToColor(GetS(7, name, False))
            End Get
            Set(ByVal value As System.Drawing.Color)
                SetS(7, name, False, value)
            End Set
        End Property

        Public Property ColorDefault(ByVal name As String) As System.Drawing.Color
            Get
                Return ToColor(GetS(7, name, True))
            End Get
            Set(ByVal value As System.Drawing.Color)
                SetS(7, name, True, value)
            End Set
        End Property

        ''' <summary>Replaces all values and defaults of this store by those of other.</summary>
        Public Sub Copy(ByVal other As OptionStore)
            For i As Integer = 0 To 7
                Values(i) = New Dictionary(Of String, String)(other.Values(i), StringComparer.OrdinalIgnoreCase)
                Defaults(i) = New Dictionary(Of String, String)(other.Defaults(i), StringComparer.OrdinalIgnoreCase)
            Next
        End Sub

        Public Sub SaveToRegistry(ByVal appName As String)
            For i As Integer = 0 To 7
                Using k As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\" & appName & "\Options\" & Kinds(i))
                    For Each p As KeyValuePair(Of String, String) In Values(i)
                        k.SetValue(p.Key, p.Value)
                    Next
                End Using
            Next
        End Sub

        Public Sub LoadFromRegistry(ByVal appName As String)
            For i As Integer = 0 To 7
                Using k As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & appName & "\Options\" & Kinds(i))
                    If k Is Nothing Then Continue For
                    For Each n As String In k.GetValueNames()
                        Values(i)(n) = CStr(k.GetValue(n))
                    Next
                End Using
            Next
        End Sub
    End Class

    ''' <summary>What KeyTransfer and ColorTransfer share: controls tied to option names, filled from a store or
    ''' its defaults, every change written back under the prefix of the last load.</summary>
    Public MustInherit Class OptionTransfer(Of T As Control)
        Protected Store As OptionStore, Prefix As String = ""
        Protected Names As New Dictionary(Of T, String)

        Protected Sub New(ByVal store As OptionStore)
            Me.Store = store
        End Sub

        ''' <summary>Shows the value of name (or its default) on the control and stores what it shows.</summary>
        Protected MustOverride Sub Fill(ByVal control As T, ByVal name As String, ByVal dflt As Boolean)

        Private Sub Load(ByVal prefix As String, ByVal dflt As Boolean)
            Me.Prefix = prefix
            For Each p As KeyValuePair(Of T, String) In Names
                Fill(p.Key, prefix & p.Value, dflt)
            Next
        End Sub

        Public Sub LoadFromStore(ByVal prefix As String)
            Load(prefix, False)
        End Sub

        Public Sub LoadFromDefaults(ByVal prefix As String)
            Load(prefix, True)
        End Sub
    End Class

    Public Class KeyTransfer
        Inherits OptionTransfer(Of KeySelect)

        Public Sub New(ByVal store As OptionStore)
            MyBase.New(store)
        End Sub

        Public Sub AddKeySelect(ByVal ks As KeySelect, ByVal name As String)
            Names(ks) = name
            AddHandler ks.KeyChanged, AddressOf Changed
        End Sub

        Private Sub Changed(ByRef sender As KeySelect, ByVal NewKey As Keys)
            Store.Key(Prefix & Names(sender)) = NewKey
        End Sub

        Protected Overrides Sub Fill(ByVal ks As KeySelect, ByVal name As String, ByVal dflt As Boolean)
            ks.KeyCode = If(dflt, Store.KeyDefault(name), Store.Key(name))
            Store.Key(name) = ks.KeyCode
        End Sub
    End Class

    Public Class ColorTransfer
        Inherits OptionTransfer(Of ColorSelect)

        Public Sub New(ByVal store As OptionStore)
            MyBase.New(store)
        End Sub

        Public Sub AddColorSelect(ByVal cs As ColorSelect, ByVal name As String)
            Names(cs) = name
            AddHandler cs.ColorChanged, AddressOf Changed
        End Sub

        Private Sub Changed(ByRef sender As ColorSelect, ByVal NewColor As Color)
            Store.Color(Prefix & Names(sender)) = NewColor
        End Sub

        Protected Overrides Sub Fill(ByVal cs As ColorSelect, ByVal name As String, ByVal dflt As Boolean)
            cs.SelectedColor = If(dflt, Store.ColorDefault(name), Store.Color(name))
            Store.Color(name) = cs.SelectedColor
        End Sub
    End Class

End Namespace
