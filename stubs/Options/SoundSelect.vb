' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports System.IO

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label over the sound file's name and Change, Clear and Default buttons. Sound is the
    ''' file's path, or Nothing / "" for none. Default only raises DefaultClicked; the owner puts
    ''' the default sound in.
    ''' </summary>
    Public Class SoundSelect
        Inherits UserControl

        Public Event SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)
        Public Event DefaultClicked(ByRef sender As SoundSelect)

        Private m_oLabel As New Label
        Private m_oFileName As New Label
        Private m_oChange As New Button
        Private m_oClear As New Button
        Private m_oDefault As New Button
        Private m_sSound As String = Nothing
        Private m_lFileNameWidth As Long = 100

        Public Sub New()
            m_oLabel.AutoEllipsis = True
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            m_oFileName.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
            m_oFileName.AutoEllipsis = True
            m_oFileName.BorderStyle = BorderStyle.Fixed3D
            m_oFileName.TextAlign = ContentAlignment.MiddleLeft
            m_oChange.Text = "Change"
            m_oClear.Text = "Clear"
            m_oDefault.Text = "Default"
            For Each oButton As Button In New Button() {m_oChange, m_oClear, m_oDefault}
                oButton.UseVisualStyleBackColor = True
                oButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
            Next
            Me.Controls.AddRange(New Control() {m_oLabel, m_oFileName, m_oChange, m_oClear, m_oDefault})
            AddHandler m_oChange.Click, AddressOf Change_Click
            AddHandler m_oClear.Click, AddressOf Clear_Click
            AddHandler m_oDefault.Click, AddressOf Default_Click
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

        Public Property ClearButtonText() As String
            Get
                Return m_oClear.Text
            End Get
            Set(ByVal value As String)
                m_oClear.Text = value
            End Set
        End Property

        Public Property DefaultButtonText() As String
            Get
                Return m_oDefault.Text
            End Get
            Set(ByVal value As String)
                m_oDefault.Text = value
            End Set
        End Property

        Public Property FileNameWidth() As Long
            Get
                Return m_lFileNameWidth
            End Get
            Set(ByVal value As Long)
                m_lFileNameWidth = value
                Arrange()
            End Set
        End Property

        ''' <summary>
        ''' The sound file's path. Setting it shows the file's name and raises SoundChanged, but
        ''' only when the path changes (Nothing and "" are the same).
        ''' </summary>
        Public Property Sound() As String
            Get
                Return m_sSound
            End Get
            Set(ByVal value As String)
                If If(value, "") = If(m_sSound, "") Then Exit Property
                m_sSound = value
                m_oFileName.Text = If(String.IsNullOrEmpty(value), "", Path.GetFileName(value))
                RaiseEvent SoundChanged(Me, value)
            End Set
        End Property

        Public Property SoundLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        ''' <summary>
        ''' The label on the top line; below it the file name and the three buttons.
        ''' Placed when a property changes; the anchors follow later resizing, and the form's
        ''' scaling scales the parts along with the control.
        ''' </summary>
        Private Sub Arrange()
            Dim iTop As Integer = Math.Max(Me.Height - m_oChange.Height, 0)
            Dim iLeft As Integer = CInt(m_lFileNameWidth) + 3
            m_oLabel.SetBounds(0, 0, Me.Width, iTop)
            m_oFileName.SetBounds(0, iTop, CInt(m_lFileNameWidth), m_oChange.Height)
            For Each oButton As Button In New Button() {m_oChange, m_oClear, m_oDefault}
                oButton.SetBounds(iLeft, iTop, 75, oButton.Height)
                iLeft += 78
            Next
        End Sub

        Private Sub Change_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using oDialog As New OpenFileDialog
                oDialog.Filter = "WAV files|*.wav|All files|*.*"
                If Not String.IsNullOrEmpty(m_sSound) Then oDialog.FileName = m_sSound
                If oDialog.ShowDialog(Me) = DialogResult.OK Then Me.Sound = oDialog.FileName
            End Using
        End Sub

        Private Sub Clear_Click(ByVal sender As Object, ByVal e As EventArgs)
            Me.Sound = ""
        End Sub

        Private Sub Default_Click(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DefaultClicked(Me)
        End Sub

    End Class

End Namespace
