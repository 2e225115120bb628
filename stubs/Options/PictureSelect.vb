' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports System.IO

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label over a picture preview, with Change and Clear buttons beside the preview. Picture
    ''' is the picture file's path, or Nothing / "" for none.
    ''' </summary>
    Public Class PictureSelect
        Inherits UserControl

        Public Event PictureChanged(ByRef sender As PictureSelect, ByVal NewPicture As String)

        Private m_oLabel As New Label
        Private m_oPreview As New PictureBox
        Private m_oChange As New Button
        Private m_oClear As New Button
        Private m_sPicture As String = Nothing
        Private m_oPictureSize As New Size(100, 100)

        Public Sub New()
            m_oLabel.AutoEllipsis = True
            m_oLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            m_oChange.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            m_oClear.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            m_oPreview.SizeMode = PictureBoxSizeMode.Zoom
            m_oPreview.BorderStyle = BorderStyle.FixedSingle
            m_oChange.Text = "Change"
            m_oChange.UseVisualStyleBackColor = True
            m_oClear.Text = "Clear"
            m_oClear.UseVisualStyleBackColor = True
            Me.Controls.Add(m_oLabel)
            Me.Controls.Add(m_oPreview)
            Me.Controls.Add(m_oChange)
            Me.Controls.Add(m_oClear)
            AddHandler m_oChange.Click, AddressOf Change_Click
            AddHandler m_oClear.Click, AddressOf Clear_Click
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

        ''' <summary>
        ''' The picture file's path. Setting it shows the picture and raises PictureChanged, but
        ''' only when the path changes (Nothing and "" are the same).
        ''' </summary>
        Public Property Picture() As String
            Get
                Return m_sPicture
            End Get
            Set(ByVal value As String)
                If If(value, "") = If(m_sPicture, "") Then Exit Property
                m_sPicture = value
                ShowPicture()
                RaiseEvent PictureChanged(Me, value)
            End Set
        End Property

        Public Property PictureLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        Public Property PictureSize() As Size
            Get
                Return m_oPictureSize
            End Get
            Set(ByVal value As Size)
                m_oPictureSize = value
                Arrange()
            End Set
        End Property

        ' Placed when a property changes; the anchors follow later resizing, and the form's
        ' scaling scales the parts along with the control.
        Private Sub Arrange()
            Dim iTop As Integer = m_oLabel.PreferredHeight
            Dim iLeft As Integer = m_oPictureSize.Width + 3
            Dim iButtonWidth As Integer = Math.Max(Me.Width - iLeft, 0)
            m_oLabel.SetBounds(0, 0, Me.Width, iTop)
            m_oPreview.SetBounds(0, iTop, m_oPictureSize.Width, m_oPictureSize.Height)
            m_oChange.SetBounds(iLeft, iTop, iButtonWidth, m_oChange.Height)
            m_oClear.SetBounds(iLeft, iTop + m_oChange.Height + 3, iButtonWidth, m_oClear.Height)
        End Sub

        ''' <summary>
        ''' Shows the picture file, read into memory so the file is not kept locked. A missing or
        ''' unreadable file shows nothing.
        ''' </summary>
        Private Sub ShowPicture()
            Dim oOld As Image = m_oPreview.Image
            m_oPreview.Image = Nothing
            If oOld IsNot Nothing Then oOld.Dispose()
            If String.IsNullOrEmpty(m_sPicture) Then Exit Sub
            Try
                Using oStream As New FileStream(m_sPicture, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Using oImage As Image = Image.FromStream(oStream)
                        m_oPreview.Image = New Bitmap(oImage)
                    End Using
                End Using
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ArgumentException OrElse _
                                       TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is NotSupportedException OrElse _
                                       TypeOf ex Is OutOfMemoryException
                ' No picture to show.
            End Try
        End Sub

        Private Sub Change_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using oDialog As New OpenFileDialog
                oDialog.Filter = "Pictures|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff|All files|*.*"
                If Not String.IsNullOrEmpty(m_sPicture) Then oDialog.FileName = m_sPicture
                If oDialog.ShowDialog(Me) = DialogResult.OK Then Me.Picture = oDialog.FileName
            End Using
        End Sub

        Private Sub Clear_Click(ByVal sender As Object, ByVal e As EventArgs)
            Me.Picture = ""
        End Sub

    End Class

End Namespace
