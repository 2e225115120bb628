' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports System.ComponentModel

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label and a text box. Text is the box's text, and TextChanged is raised whenever it
    ''' changes.
    ''' </summary>
    Public Class TextSelect
        Inherits UserControl

        Private m_oLabel As New Label
        Private m_oBox As New TextBox
        Private m_lLabelWidth As Long = 100
        Private m_lBoxWidth As Long = 100

        Public Sub New()
            m_oLabel.TextAlign = ContentAlignment.MiddleLeft
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
            Me.Controls.Add(m_oLabel)
            Me.Controls.Add(m_oBox)
            AddHandler m_oBox.TextChanged, AddressOf Box_TextChanged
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

        Public Property LabelWidth() As Long
            Get
                Return m_lLabelWidth
            End Get
            Set(ByVal value As Long)
                m_lLabelWidth = value
                Arrange()
            End Set
        End Property

        Public Property MaxLength() As Integer
            Get
                Return m_oBox.MaxLength
            End Get
            Set(ByVal value As Integer)
                m_oBox.MaxLength = value
            End Set
        End Property

        Public Property SelectionLength() As Integer
            Get
                Return m_oBox.SelectionLength
            End Get
            Set(ByVal value As Integer)
                m_oBox.SelectionLength = value
            End Set
        End Property

        Public Property SelectionStart() As Integer
            Get
                Return m_oBox.SelectionStart
            End Get
            Set(ByVal value As Integer)
                m_oBox.SelectionStart = value
            End Set
        End Property

        ''' <summary>The text in the box.</summary>
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text() As String
            Get
                ' The base constructor may ask before the box exists.
                If m_oBox Is Nothing Then Return MyBase.Text
                Return m_oBox.Text
            End Get
            Set(ByVal value As String)
                If m_oBox Is Nothing Then
                    MyBase.Text = value
                Else
                    m_oBox.Text = value
                End If
            End Set
        End Property

        Public Property TextLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ' Placed when a property changes; the anchors follow later resizing, and the form's
        ' scaling scales the parts along with the control.
        Private Sub Arrange()
            m_oLabel.SetBounds(0, 0, CInt(m_lLabelWidth), Me.Height)
            m_oBox.SetBounds(CInt(m_lLabelWidth), 0, CInt(m_lBoxWidth), m_oBox.Height)
        End Sub

        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            OnTextChanged(e)
        End Sub

    End Class

End Namespace
