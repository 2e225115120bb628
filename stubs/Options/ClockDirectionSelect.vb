' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports GALRARIX.Timing

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label and a drop-down choice of which way a clock runs, Up or Down.
    ''' </summary>
    Public Class ClockDirectionSelect
        Inherits UserControl

        Public Event ClockDirectionChanged(ByRef sender As ClockDirectionSelect, ByVal NewSetting As TimeKeeper.CountDirectionEnum)

        Private m_oLabel As New Label
        Private m_oChoice As New ComboBox
        Private m_eSetting As TimeKeeper.CountDirectionEnum = TimeKeeper.CountDirectionEnum.Down
        Private m_lLabelWidth As Long = 100
        Private m_lBoxWidth As Long = 70

        Public Sub New()
            m_oLabel.TextAlign = ContentAlignment.MiddleLeft
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
            m_oChoice.DropDownStyle = ComboBoxStyle.DropDownList
            m_oChoice.Items.Add(TimeKeeper.CountDirectionEnum.Up)
            m_oChoice.Items.Add(TimeKeeper.CountDirectionEnum.Down)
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

        Public Property ClockDirectionLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ''' <summary>The choice made. ClockDirectionChanged is raised when it changes.</summary>
        Public Property ClockDirectionSetting() As TimeKeeper.CountDirectionEnum
            Get
                Return m_eSetting
            End Get
            Set(ByVal value As TimeKeeper.CountDirectionEnum)
                If value = m_eSetting Then Exit Property
                m_eSetting = value
                m_oChoice.SelectedItem = value
                RaiseEvent ClockDirectionChanged(Me, value)
            End Set
        End Property

        Public Property LabelWidth() As Long
            Get
                Return m_lLabelWidth
            End Get
            Set(ByVal value As Long)
                m_lLabelWidth = value
                Arrange()
            End Set
        End Property

        ' Placed when a property changes; the anchors follow later resizing, and the form's
        ' scaling scales the parts along with the control.
        Private Sub Arrange()
            m_oLabel.SetBounds(0, 0, CInt(m_lLabelWidth), Me.Height)
            m_oChoice.SetBounds(CInt(m_lLabelWidth), 0, CInt(m_lBoxWidth), m_oChoice.Height)
        End Sub

        Private Sub Choice_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_oChoice.SelectedItem IsNot Nothing Then Me.ClockDirectionSetting = DirectCast(m_oChoice.SelectedItem, TimeKeeper.CountDirectionEnum)
        End Sub

    End Class

End Namespace
