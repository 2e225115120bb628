' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Namespace GALRARIX.Options

    ''' <summary>
    ''' A label and a box showing a key's name. A click on the box turns it BackColorActive and
    ''' the next key pressed, whichever it is, becomes KeyCode.
    ''' </summary>
    Public Class KeySelect
        Inherits UserControl

        Public Event KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKey As Keys)

        Private m_oLabel As New Label
        Private m_oBox As New TextBox
        Private m_eKeyCode As Keys = Keys.None
        Private m_sKeyName As String = ""
        Private m_lLabelWidth As Long = 100
        Private m_lBoxWidth As Long = 100
        Private m_oBackColorActive As Color = Color.Yellow
        ' True from the click on the box until the next key or until the box loses focus.
        Private m_bWaiting As Boolean = False

        Public Sub New()
            m_oLabel.TextAlign = ContentAlignment.MiddleLeft
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
            m_oBox.ReadOnly = True
            m_oBox.BackColor = SystemColors.Window
            m_oBox.Text = m_eKeyCode.ToString()
            Me.Controls.Add(m_oLabel)
            Me.Controls.Add(m_oBox)
            AddHandler m_oBox.MouseDown, AddressOf Box_MouseDown
            AddHandler m_oBox.PreviewKeyDown, AddressOf Box_PreviewKeyDown
            AddHandler m_oBox.KeyDown, AddressOf Box_KeyDown
            AddHandler m_oBox.KeyPress, AddressOf Box_KeyPress
            AddHandler m_oBox.Leave, AddressOf Box_Leave
            Arrange()
        End Sub

        Public Property BackColorActive() As Color
            Get
                Return m_oBackColorActive
            End Get
            Set(ByVal value As Color)
                m_oBackColorActive = value
                If m_bWaiting Then m_oBox.BackColor = value
            End Set
        End Property

        Public Property BoxWidth() As Long
            Get
                Return m_lBoxWidth
            End Get
            Set(ByVal value As Long)
                m_lBoxWidth = value
                Arrange()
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

        ''' <summary>The key chosen. Setting it from code shows it; KeyCodeChanged is raised on a change.</summary>
        Public Property KeyCode() As Keys
            Get
                Return m_eKeyCode
            End Get
            Set(ByVal value As Keys)
                m_oBox.Text = value.ToString()
                If value = m_eKeyCode Then Exit Property
                m_eKeyCode = value
                RaiseEvent KeyCodeChanged(Me, value)
            End Set
        End Property

        Public Property KeyLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ''' <summary>What the key does, in words; given to the box as its accessible name.</summary>
        Public Property KeyName() As String
            Get
                Return m_sKeyName
            End Get
            Set(ByVal value As String)
                m_sKeyName = value
                m_oBox.AccessibleName = value
            End Set
        End Property

        ' Placed when a property changes; the anchors follow later resizing, and the form's
        ' scaling scales the parts along with the control.
        Private Sub Arrange()
            m_oLabel.SetBounds(0, 0, CInt(m_lLabelWidth), Me.Height)
            m_oBox.SetBounds(CInt(m_lLabelWidth), 0, CInt(m_lBoxWidth), m_oBox.Height)
        End Sub

        Private Sub Box_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            m_bWaiting = True
            m_oBox.BackColor = m_oBackColorActive
            m_oBox.Focus()
        End Sub

        ''' <summary>While waiting, arrows, Tab, Enter and the like are keys for the box, not for the dialog.</summary>
        Private Sub Box_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
            If m_bWaiting Then e.IsInputKey = True
        End Sub

        Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If Not m_bWaiting Then Exit Sub
            e.Handled = True
            e.SuppressKeyPress = True
            StopWaiting()
            Me.KeyCode = e.KeyCode
        End Sub

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            ' The box only ever shows a key's name.
            e.Handled = True
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs)
            StopWaiting()
        End Sub

        Private Sub StopWaiting()
            m_bWaiting = False
            m_oBox.BackColor = SystemColors.Window
        End Sub

    End Class

End Namespace
