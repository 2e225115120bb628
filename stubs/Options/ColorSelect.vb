' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Namespace GALRARIX.Options

    ''' <summary>
    ''' A label over a colour swatch and a Change button that opens a colour dialog.
    ''' </summary>
    Public Class ColorSelect
        Inherits UserControl

        Public Event SelectedColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)

        Private m_oLabel As New Label
        Private m_oSwatch As New Panel
        Private m_oChange As New Button
        Private m_oColor As Color = Color.Empty

        Public Sub New()
            m_oLabel.AutoEllipsis = True
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            m_oSwatch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
            m_oChange.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            m_oSwatch.BorderStyle = BorderStyle.FixedSingle
            m_oChange.Text = "Change"
            m_oChange.UseVisualStyleBackColor = True
            Me.Controls.Add(m_oLabel)
            Me.Controls.Add(m_oSwatch)
            Me.Controls.Add(m_oChange)
            AddHandler m_oChange.Click, AddressOf Change_Click
            ShowColor()
            Arrange()
        End Sub

        Public Property ChangeButtonText() As String
            Get
                Return m_oChange.Text
            End Get
            Set(ByVal value As String)
                m_oChange.Text = value
            End Set
        End Property

        Public Property ColorLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ''' <summary>The colour chosen. SelectedColorChanged is raised when it changes.</summary>
        Public Property SelectedColor() As Color
            Get
                Return m_oColor
            End Get
            Set(ByVal value As Color)
                If value = m_oColor Then Exit Property
                m_oColor = value
                ShowColor()
                RaiseEvent SelectedColorChanged(Me, value)
            End Set
        End Property

        ''' <summary>
        ''' The label on the top line; below it the swatch, then the button.
        ''' Placed when a property changes; the anchors follow later resizing, and the form's
        ''' scaling scales the parts along with the control.
        ''' </summary>
        Private Sub Arrange()
            Dim iTop As Integer = Me.Height - m_oChange.Height
            m_oLabel.SetBounds(0, 0, Me.Width, Math.Max(iTop, 0))
            m_oSwatch.SetBounds(0, iTop, m_oChange.Height, m_oChange.Height)
            m_oChange.SetBounds(m_oChange.Height + 3, iTop, Math.Max(Me.Width - m_oChange.Height - 3, 0), m_oChange.Height)
        End Sub

        Private Sub ShowColor()
            ' An empty colour shows as the swatch's ordinary background.
            If m_oColor.IsEmpty Then
                m_oSwatch.BackColor = SystemColors.Control
            Else
                m_oSwatch.BackColor = Color.FromArgb(255, m_oColor)
            End If
        End Sub

        Private Sub Change_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using oDialog As New ColorDialog
                oDialog.FullOpen = True
                If Not m_oColor.IsEmpty Then oDialog.Color = m_oColor
                If oDialog.ShowDialog(Me) = DialogResult.OK Then Me.SelectedColor = oDialog.Color
            End Using
        End Sub

    End Class

End Namespace
