' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports GALRARIX.LED

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label over a drop-down choice of how digits are drawn (LEDTypeEnum).
    ''' </summary>
    Public Class DigitTypeSelect
        Inherits UserControl

        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As LEDTypeEnum)

        Private m_oLabel As New Label
        Private m_oChoice As New ComboBox
        Private m_eSetting As LEDTypeEnum = LEDTypeEnum.Segments
        Private m_lBoxWidth As Long = 100
        Private m_lDigitSize As Long = 45

        Public Sub New()
            m_oLabel.AutoEllipsis = True
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            m_oChoice.DropDownStyle = ComboBoxStyle.DropDownList
            For Each eType As LEDTypeEnum In [Enum].GetValues(GetType(LEDTypeEnum))
                m_oChoice.Items.Add(eType)
            Next
            m_oChoice.SelectedItem = m_eSetting
            Me.Controls.Add(m_oLabel)
            Me.Controls.Add(m_oChoice)
            AddHandler m_oChoice.SelectedIndexChanged, AddressOf Choice_SelectedIndexChanged
            Arrange()
        End Sub

        Public Property BoxWidth() As Long
            Get
                Return m_lBoxWidth
            End Get
            Set(ByVal value As Long)
                m_lBoxWidth = value
                Arrange()
            End Set
        End Property

        ''' <summary>The size the digits are to be drawn at; kept for the owner, not used here.</summary>
        Public Property DigitSize() As Long
            Get
                Return m_lDigitSize
            End Get
            Set(ByVal value As Long)
                m_lDigitSize = value
            End Set
        End Property

        Public Property DigitTypeLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ''' <summary>The choice made. DigitTypeChanged is raised when it changes.</summary>
        Public Property DigitTypeSetting() As LEDTypeEnum
            Get
                Return m_eSetting
            End Get
            Set(ByVal value As LEDTypeEnum)
                If value = m_eSetting Then Exit Property
                m_eSetting = value
                m_oChoice.SelectedItem = value
                RaiseEvent DigitTypeChanged(Me, value)
            End Set
        End Property

        ''' <summary>
        ''' The label on the top line, the drop-down under it.
        ''' Placed when a property changes; the anchors follow later resizing, and the form's
        ''' scaling scales the parts along with the control.
        ''' </summary>
        Private Sub Arrange()
            Dim iTop As Integer = m_oLabel.PreferredHeight + 3
            m_oLabel.SetBounds(0, 0, Me.Width, iTop - 3)
            m_oChoice.SetBounds(0, iTop, CInt(m_lBoxWidth), m_oChoice.Height)
        End Sub

        Private Sub Choice_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_oChoice.SelectedItem IsNot Nothing Then Me.DigitTypeSetting = DirectCast(m_oChoice.SelectedItem, LEDTypeEnum)
        End Sub

    End Class

End Namespace
