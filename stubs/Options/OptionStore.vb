' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports System.Globalization
Imports Microsoft.Win32
Imports GALRARIX.LED
Imports GALRARIX.Timing

Namespace GALRARIX.Options

    ''' <summary>
    ''' Named program options, each declared once with a default. Every kind of option (text,
    ''' picture, sound, time, clock direction, digit type, key, colour) has its own set of names,
    ''' so a key and a sound may both be called "Buzzer". The store can be copied and kept in the
    ''' registry under HKEY_CURRENT_USER\Software\&lt;AppName&gt;\Options\&lt;Kind&gt;.
    ''' </summary>
    Public Class OptionStore

        Private Enum OptionKind
            Text
            Picture
            Sound
            Time
            ClockDirection
            DigitType
            Key
            Color
        End Enum

        ''' <summary>
        ''' One option. The values held are all immutable, so copying an entry copies its state.
        ''' </summary>
        Private Class OptionEntry
            Public Kind As OptionKind
            Public Name As String
            Public DefaultValue As Object
            Public Value As Object
        End Class

        ' Keyed by kind and name, e.g. "Sound\Buzzer". Kept in declaration order for the save.
        Private m_oEntries As New Dictionary(Of String, OptionEntry)

        ''' <summary>Declares a text option and sets it to its default.</summary>
        Public Sub AddText(ByVal Name As String, ByVal DefaultValue As String)
            AddOption(OptionKind.Text, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a picture option (a file path) and sets it to its default.</summary>
        Public Sub AddPicture(ByVal Name As String, ByVal DefaultValue As String)
            AddOption(OptionKind.Picture, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a sound option (a file path) and sets it to its default.</summary>
        Public Sub AddSound(ByVal Name As String, ByVal DefaultValue As String)
            AddOption(OptionKind.Sound, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a time option and sets it to its default.</summary>
        Public Sub AddTime(ByVal Name As String, ByVal DefaultValue As TimeSpan)
            AddOption(OptionKind.Time, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a clock direction option and sets it to its default.</summary>
        Public Sub AddClockDirection(ByVal Name As String, ByVal DefaultValue As TimeKeeper.CountDirectionEnum)
            AddOption(OptionKind.ClockDirection, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a digit type option and sets it to its default.</summary>
        Public Sub AddDigitType(ByVal Name As String, ByVal DefaultValue As LEDTypeEnum)
            AddOption(OptionKind.DigitType, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a key option and sets it to its default.</summary>
        Public Sub AddKey(ByVal Name As String, ByVal DefaultValue As Keys)
            AddOption(OptionKind.Key, Name, DefaultValue)
        End Sub

        ''' <summary>Declares a colour option and sets it to its default.</summary>
        Public Sub AddColor(ByVal Name As String, ByVal DefaultValue As Color)
            AddOption(OptionKind.Color, Name, DefaultValue)
        End Sub

        Public Property Text(ByVal Name As String) As String
            Get
                Return DirectCast(GetValue(OptionKind.Text, Name), String)
            End Get
            Set(ByVal value As String)
                SetValue(OptionKind.Text, Name, value)
            End Set
        End Property

        Public Property Picture(ByVal Name As String) As String
            Get
                Return DirectCast(GetValue(OptionKind.Picture, Name), String)
            End Get
            Set(ByVal value As String)
                SetValue(OptionKind.Picture, Name, value)
            End Set
        End Property

        Public Property Sound(ByVal Name As String) As String
            Get
                Return DirectCast(GetValue(OptionKind.Sound, Name), String)
            End Get
            Set(ByVal value As String)
                SetValue(OptionKind.Sound, Name, value)
            End Set
        End Property

        Public Property Time(ByVal Name As String) As TimeSpan
            Get
                Return DirectCast(GetValue(OptionKind.Time, Name), TimeSpan)
            End Get
            Set(ByVal value As TimeSpan)
                SetValue(OptionKind.Time, Name, value)
            End Set
        End Property

        Public Property ClockDirection(ByVal Name As String) As TimeKeeper.CountDirectionEnum
            Get
                Return DirectCast(GetValue(OptionKind.ClockDirection, Name), TimeKeeper.CountDirectionEnum)
            End Get
            Set(ByVal value As TimeKeeper.CountDirectionEnum)
                SetValue(OptionKind.ClockDirection, Name, value)
            End Set
        End Property

        Public Property DigitType(ByVal Name As String) As LEDTypeEnum
            Get
                Return DirectCast(GetValue(OptionKind.DigitType, Name), LEDTypeEnum)
            End Get
            Set(ByVal value As LEDTypeEnum)
                SetValue(OptionKind.DigitType, Name, value)
            End Set
        End Property

        Public Property Key(ByVal Name As String) As Keys
            Get
                Return DirectCast(GetValue(OptionKind.Key, Name), Keys)
            End Get
            Set(ByVal value As Keys)
                SetValue(OptionKind.Key, Name, value)
            End Set
        End Property

        Public Property Color(ByVal Name As String) As Color
            Get
                Return DirectCast(GetValue(OptionKind.Color, Name), Color)
            End Get
            Set(ByVal value As Color)
                SetValue(OptionKind.Color, Name, value)
            End Set
        End Property

        Public ReadOnly Property SoundDefault(ByVal Name As String) As String
            Get
                Return DirectCast(GetEntry(OptionKind.Sound, Name).DefaultValue, String)
            End Get
        End Property

        Public ReadOnly Property KeyDefault(ByVal Name As String) As Keys
            Get
                Return DirectCast(GetEntry(OptionKind.Key, Name).DefaultValue, Keys)
            End Get
        End Property

        Public ReadOnly Property ColorDefault(ByVal Name As String) As Color
            Get
                Return DirectCast(GetEntry(OptionKind.Color, Name).DefaultValue, Color)
            End Get
        End Property

        ''' <summary>
        ''' Makes this store the same as Source: the same options, defaults and values. Nothing is
        ''' shared afterwards.
        ''' </summary>
        Public Sub Copy(ByVal Source As OptionStore)
            If Source Is Me Then Exit Sub
            Dim oEntries As New Dictionary(Of String, OptionEntry)
            For Each oPair As KeyValuePair(Of String, OptionEntry) In Source.m_oEntries
                Dim oEntry As New OptionEntry
                oEntry.Kind = oPair.Value.Kind
                oEntry.Name = oPair.Value.Name
                oEntry.DefaultValue = oPair.Value.DefaultValue
                oEntry.Value = oPair.Value.Value
                oEntries.Add(oPair.Key, oEntry)
            Next
            m_oEntries = oEntries
        End Sub

        ''' <summary>
        ''' Writes every option under HKEY_CURRENT_USER\Software\AppName\Options, one sub key per
        ''' kind. Numbers are written as registry numbers, so nothing depends on the culture.
        ''' </summary>
        Public Sub SaveToRegistry(ByVal AppName As String)
            For Each oEntry As OptionEntry In m_oEntries.Values
                Using oKey As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath(AppName, oEntry.Kind))
                    Select Case oEntry.Kind
                        Case OptionKind.Text, OptionKind.Picture, OptionKind.Sound
                            oKey.SetValue(oEntry.Name, If(DirectCast(oEntry.Value, String), ""), RegistryValueKind.String)
                        Case OptionKind.Time
                            oKey.SetValue(oEntry.Name, DirectCast(oEntry.Value, TimeSpan).Ticks, RegistryValueKind.QWord)
                        Case OptionKind.Color
                            oKey.SetValue(oEntry.Name, DirectCast(oEntry.Value, Color).ToArgb(), RegistryValueKind.DWord)
                        Case Else
                            ' Keys and the two enums.
                            oKey.SetValue(oEntry.Name, Convert.ToInt32(oEntry.Value, CultureInfo.InvariantCulture), RegistryValueKind.DWord)
                    End Select
                End Using
            Next
        End Sub

        ''' <summary>
        ''' Reads back each declared option found under HKEY_CURRENT_USER\Software\AppName\Options.
        ''' An option that is missing there, or whose value can't be read, keeps its current value.
        ''' </summary>
        Public Sub LoadFromRegistry(ByVal AppName As String)
            For Each oEntry As OptionEntry In m_oEntries.Values
                Using oKey As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath(AppName, oEntry.Kind))
                    If oKey Is Nothing Then Continue For
                    Dim oStored As Object = oKey.GetValue(oEntry.Name)
                    If oStored Is Nothing Then Continue For
                    Try
                        Select Case oEntry.Kind
                            Case OptionKind.Text, OptionKind.Picture, OptionKind.Sound
                                oEntry.Value = Convert.ToString(oStored, CultureInfo.InvariantCulture)
                            Case OptionKind.Time
                                oEntry.Value = New TimeSpan(Convert.ToInt64(oStored, CultureInfo.InvariantCulture))
                            Case OptionKind.Color
                                oEntry.Value = Drawing.Color.FromArgb(Convert.ToInt32(oStored, CultureInfo.InvariantCulture))
                            Case OptionKind.Key
                                oEntry.Value = CType(Convert.ToInt32(oStored, CultureInfo.InvariantCulture), Keys)
                            Case OptionKind.ClockDirection
                                Dim eDirection As TimeKeeper.CountDirectionEnum = CType(Convert.ToInt32(oStored, CultureInfo.InvariantCulture), TimeKeeper.CountDirectionEnum)
                                If [Enum].IsDefined(GetType(TimeKeeper.CountDirectionEnum), eDirection) Then oEntry.Value = eDirection
                            Case OptionKind.DigitType
                                Dim eType As LEDTypeEnum = CType(Convert.ToInt32(oStored, CultureInfo.InvariantCulture), LEDTypeEnum)
                                If [Enum].IsDefined(GetType(LEDTypeEnum), eType) Then oEntry.Value = eType
                        End Select
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse _
                                               TypeOf ex Is OverflowException
                        ' Unreadable: the current value stays.
                    End Try
                End Using
            Next
        End Sub

        Private Shared Function KeyPath(ByVal AppName As String, ByVal Kind As OptionKind) As String
            Return "Software\" & AppName & "\Options\" & Kind.ToString()
        End Function

        Private Shared Function EntryKey(ByVal Kind As OptionKind, ByVal Name As String) As String
            Return Kind.ToString() & "\" & Name
        End Function

        ''' <summary>Declares (or declares again) an option; its value becomes the default.</summary>
        Private Sub AddOption(ByVal Kind As OptionKind, ByVal Name As String, ByVal DefaultValue As Object)
            Dim oEntry As New OptionEntry
            oEntry.Kind = Kind
            oEntry.Name = Name
            oEntry.DefaultValue = DefaultValue
            oEntry.Value = DefaultValue
            m_oEntries(EntryKey(Kind, Name)) = oEntry
        End Sub

        Private Function GetEntry(ByVal Kind As OptionKind, ByVal Name As String) As OptionEntry
            Dim oEntry As OptionEntry = Nothing
            If Not m_oEntries.TryGetValue(EntryKey(Kind, Name), oEntry) Then
                Throw New ArgumentException("There is no " & Kind.ToString().ToLowerInvariant() & " option named """ & Name & """.", "Name")
            End If
            Return oEntry
        End Function

        Private Function GetValue(ByVal Kind As OptionKind, ByVal Name As String) As Object
            Return GetEntry(Kind, Name).Value
        End Function

        ''' <summary>
        ''' Sets an option. An undeclared one is declared with this value as its default, since
        ''' controls may write before the store has been filled.
        ''' </summary>
        Private Sub SetValue(ByVal Kind As OptionKind, ByVal Name As String, ByVal Value As Object)
            Dim oEntry As OptionEntry = Nothing
            If m_oEntries.TryGetValue(EntryKey(Kind, Name), oEntry) Then
                oEntry.Value = Value
            Else
                AddOption(Kind, Name, Value)
            End If
        End Sub

    End Class

End Namespace
