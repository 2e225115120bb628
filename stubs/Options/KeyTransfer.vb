' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Namespace GALRARIX.Options

    ''' <summary>
    ''' Ties KeySelect controls to key options in a store: the controls are filled from the store,
    ''' and a key the user picks is written to the store at once.
    ''' </summary>
    Public Class KeyTransfer

        Private m_oStore As OptionStore
        ' Each control with the option name it was added with.
        Private m_oNames As New Dictionary(Of KeySelect, String)

        Public Sub New(ByVal Store As OptionStore)
            m_oStore = Store
        End Sub

        Public Sub AddKeySelect(ByVal Control As KeySelect, ByVal Name As String)
            If Not m_oNames.ContainsKey(Control) Then AddHandler Control.KeyCodeChanged, AddressOf Control_KeyCodeChanged
            m_oNames(Control) = Name
        End Sub

        ''' <summary>Fills every added control from the store option of its name (Prefix is always "").</summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            For Each oPair As KeyValuePair(Of KeySelect, String) In m_oNames
                oPair.Key.KeyCode = m_oStore.Key(oPair.Value)
            Next
        End Sub

        ''' <summary>Puts every added option's default back, in the store and in its control.</summary>
        Public Sub LoadFromDefaults(ByVal Prefix As String)
            For Each oPair As KeyValuePair(Of KeySelect, String) In m_oNames
                Dim eKey As Keys = m_oStore.KeyDefault(oPair.Value)
                m_oStore.Key(oPair.Value) = eKey
                oPair.Key.KeyCode = eKey
            Next
        End Sub

        Private Sub Control_KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKey As Keys)
            m_oStore.Key(m_oNames(sender)) = NewKey
        End Sub

    End Class

End Namespace
