' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Namespace GALRARIX.Options

    ''' <summary>
    ''' Ties ColorSelect controls to colour options in a store: the controls are filled from the
    ''' store, and a colour the user picks is written to the store at once.
    ''' </summary>
    Public Class ColorTransfer

        Private m_oStore As OptionStore
        ' Each control with the option name it was added with.
        Private m_oNames As New Dictionary(Of ColorSelect, String)

        Public Sub New(ByVal Store As OptionStore)
            m_oStore = Store
        End Sub

        Public Sub AddColorSelect(ByVal Control As ColorSelect, ByVal Name As String)
            If Not m_oNames.ContainsKey(Control) Then AddHandler Control.SelectedColorChanged, AddressOf Control_SelectedColorChanged
            m_oNames(Control) = Name
        End Sub

        ''' <summary>Fills every added control from the store option of its name (Prefix is always "").</summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            For Each oPair As KeyValuePair(Of ColorSelect, String) In m_oNames
                oPair.Key.SelectedColor = m_oStore.Color(oPair.Value)
            Next
        End Sub

        ''' <summary>Puts every added option's default back, in the store and in its control.</summary>
        Public Sub LoadFromDefaults(ByVal Prefix As String)
            For Each oPair As KeyValuePair(Of ColorSelect, String) In m_oNames
                Dim oColor As Color = m_oStore.ColorDefault(oPair.Value)
                m_oStore.Color(oPair.Value) = oColor
                oPair.Key.SelectedColor = oColor
            Next
        End Sub

        Private Sub Control_SelectedColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)
            m_oStore.Color(m_oNames(sender)) = NewColor
        End Sub

    End Class

End Namespace
