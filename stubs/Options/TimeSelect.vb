' Stand-in for the maker's options library (GALRARIX.Options), which can't be had here.
Imports System.Globalization

Namespace GALRARIX.Options

    ''' <summary>
    ''' A label and boxes for minutes and seconds. Each part is held within its Max property;
    ''' typing in a box changes Time at once.
    ''' </summary>
    Public Class TimeSelect
        Inherits UserControl

        Public Event TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As TimeSpan)

        Private m_oLabel As New Label
        Private m_oMinutes As New TextBox
        Private m_oSeconds As New TextBox
        Private m_oColonMinutes As New Label
        Private m_tsTime As TimeSpan = TimeSpan.Zero
        Private m_lMaxHours As Long = 0
        Private m_lMaxMinutes As Long = 99
        Private m_dMaxSeconds As Decimal = 59D
        Private m_iSecondsDecimals As Integer = 0
        Private m_lLabelWidth As Long = 100
        Private m_lBoxWidthHours As Long = 40
        Private m_lBoxWidthMinutes As Long = 40
        Private m_lBoxWidthSeconds As Long = 40
        ' Set while the boxes are being filled from Time, so that is not taken for typing.
        Private m_bShowing As Boolean = False

        Public Sub New()
            m_oLabel.TextAlign = ContentAlignment.MiddleLeft
            m_oColonMinutes.Text = ":"
            m_oColonMinutes.TextAlign = ContentAlignment.MiddleCenter
            For Each oPart As Label In New Label() {m_oLabel, m_oColonMinutes}
                oPart.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
            Next
            Me.Controls.AddRange(New Control() {m_oLabel, m_oMinutes, m_oColonMinutes, m_oSeconds})
            For Each oBox As TextBox In New TextBox() {m_oMinutes, m_oSeconds}
                oBox.TextAlign = HorizontalAlignment.Center
                oBox.BorderStyle = BorderStyle.FixedSingle
                ' Neither top nor bottom, so the box stays centred when the height changes.
                oBox.Anchor = AnchorStyles.Left
                AddHandler oBox.TextChanged, AddressOf Box_TextChanged
                AddHandler oBox.KeyPress, AddressOf Box_KeyPress
                AddHandler oBox.Leave, AddressOf Box_Leave
            Next
            ShowTime()
            ApplyColors()
            Arrange()
        End Sub

        Public Property BoxWidthHours() As Long
            Get
                Return m_lBoxWidthHours
            End Get
            Set(ByVal value As Long)
                m_lBoxWidthHours = value
            End Set
        End Property

        Public Property BoxWidthMinutes() As Long
            Get
                Return m_lBoxWidthMinutes
            End Get
            Set(ByVal value As Long)
                m_lBoxWidthMinutes = value
                Arrange()
            End Set
        End Property

        Public Property BoxWidthSeconds() As Long
            Get
                Return m_lBoxWidthSeconds
            End Get
            Set(ByVal value As Long)
                m_lBoxWidthSeconds = value
                Arrange()
            End Set
        End Property

        Public Property LabelFont() As Font
            Get
                Return m_oLabel.Font
            End Get
            Set(ByVal value As Font)
                m_oLabel.Font = value
            End Set
        End Property

        Public Property TimeFont() As Font
            Get
                Return m_oMinutes.Font
            End Get
            Set(ByVal value As Font)
                For Each oPart As Control In New Control() {m_oMinutes, m_oColonMinutes, m_oSeconds}
                    oPart.Font = value
                Next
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

        Public Property MaxHours() As Long
            Get
                Return m_lMaxHours
            End Get
            Set(ByVal value As Long)
                m_lMaxHours = value
            End Set
        End Property

        Public Property MaxMinutes() As Long
            Get
                Return m_lMaxMinutes
            End Get
            Set(ByVal value As Long)
                m_lMaxMinutes = Math.Max(value, 0)
                Me.Time = m_tsTime
            End Set
        End Property

        Public Property MaxSeconds() As Decimal
            Get
                Return m_dMaxSeconds
            End Get
            Set(ByVal value As Decimal)
                m_dMaxSeconds = Math.Max(value, 0D)
                Me.Time = m_tsTime
            End Set
        End Property

        ''' <summary>How many decimals the seconds have.</summary>
        Public Property SecondsDecimals() As Integer
            Get
                Return m_iSecondsDecimals
            End Get
            Set(ByVal value As Integer)
                m_iSecondsDecimals = Math.Min(Math.Max(value, 0), 7)
                Me.Time = m_tsTime
            End Set
        End Property

        ''' <summary>
        ''' The time shown, held within the Max properties (seconds cut to SecondsDecimals).
        ''' TimeChanged is raised when it changes.
        ''' </summary>
        Public Property Time() As TimeSpan
            Get
                Return m_tsTime
            End Get
            Set(ByVal value As TimeSpan)
                If value < TimeSpan.Zero Then value = TimeSpan.Zero
                Dim dTotal As Decimal = CDec(value.Ticks) / TimeSpan.TicksPerSecond
                Dim lMinutes As Long = CLng(Math.Floor(dTotal / 60D))
                SetTime(lMinutes, dTotal - lMinutes * 60D)
                ShowTime()
            End Set
        End Property

        Public Property TimeLabel() As String
            Get
                Return m_oLabel.Text
            End Get
            Set(ByVal value As String)
                m_oLabel.Text = value
            End Set
        End Property

        Protected Overrides Sub OnForeColorChanged(ByVal e As EventArgs)
            MyBase.OnForeColorChanged(e)
            ApplyColors()
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            ApplyColors()
        End Sub

        Protected Overrides Sub OnParentBackColorChanged(ByVal e As EventArgs)
            MyBase.OnParentBackColorChanged(e)
            ApplyColors()
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            ApplyColors()
        End Sub

        ''' <summary>
        ''' Holds each part within its maximum, cuts the seconds to SecondsDecimals, and raises
        ''' TimeChanged if the time differs.
        ''' </summary>
        Private Sub SetTime(ByVal Minutes As Long, ByVal Seconds As Decimal)
            Dim dScale As Decimal = CDec(Math.Pow(10, m_iSecondsDecimals))
            Minutes = Math.Min(Minutes, m_lMaxMinutes)
            Seconds = Math.Min(Decimal.Truncate(Seconds * dScale) / dScale, m_dMaxSeconds)
            Dim tsTime As New TimeSpan(CLng((Minutes * 60D + Seconds) * TimeSpan.TicksPerSecond))
            If tsTime = m_tsTime Then Exit Sub
            m_tsTime = tsTime
            RaiseEvent TimeChanged(Me, tsTime)
        End Sub

        ''' <summary>Fills the boxes from Time.</summary>
        Private Sub ShowTime()
            Dim dTotal As Decimal = CDec(m_tsTime.Ticks) / TimeSpan.TicksPerSecond
            Dim lMinutes As Long = CLng(Math.Floor(dTotal / 60D))
            Dim dSeconds As Decimal = dTotal - lMinutes * 60D
            Dim sSecondsFormat As String = "00"
            If m_iSecondsDecimals > 0 Then sSecondsFormat &= "." & New String("0"c, m_iSecondsDecimals)
            m_bShowing = True
            m_oMinutes.Text = lMinutes.ToString("00", CultureInfo.CurrentCulture)
            m_oSeconds.Text = dSeconds.ToString(sSecondsFormat, CultureInfo.CurrentCulture)
            m_bShowing = False
        End Sub

        ' Placed when a property changes; the anchors follow later resizing, and the form's
        ' scaling scales the parts along with the control.
        Private Sub Arrange()
            Dim iColonWidth As Integer = TextRenderer.MeasureText(":", m_oMinutes.Font, Size.Empty, TextFormatFlags.NoPadding).Width + 2
            Dim iBoxTop As Integer = Math.Max((Me.Height - m_oMinutes.Height) \ 2, 0)
            Dim iLeft As Integer = CInt(m_lLabelWidth)
            m_oLabel.SetBounds(0, 0, iLeft, Me.Height)
            m_oMinutes.SetBounds(iLeft, iBoxTop, CInt(m_lBoxWidthMinutes), m_oMinutes.Height)
            iLeft += CInt(m_lBoxWidthMinutes)
            m_oColonMinutes.SetBounds(iLeft, 0, iColonWidth, Me.Height)
            iLeft += iColonWidth
            m_oSeconds.SetBounds(iLeft, iBoxTop, CInt(m_lBoxWidthSeconds), m_oSeconds.Height)
        End Sub

        ''' <summary>
        ''' The boxes take the control's ForeColor, and its BackColor or, where that is see-through,
        ''' the first solid one behind it.
        ''' </summary>
        Private Sub ApplyColors()
            Dim oBack As Color = Me.BackColor
            Dim oBehind As Control = Me.Parent
            While oBack.A < 255 AndAlso oBehind IsNot Nothing
                oBack = oBehind.BackColor
                oBehind = oBehind.Parent
            End While
            If oBack.A < 255 Then oBack = SystemColors.Window
            For Each oBox As TextBox In New TextBox() {m_oMinutes, m_oSeconds}
                oBox.BackColor = oBack
                oBox.ForeColor = Me.ForeColor
            Next
        End Sub

        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_bShowing Then Exit Sub
            Dim lMinutes As Long
            Dim dSeconds As Decimal
            ' A box that is empty or can't be read counts as zero until it is left.
            Long.TryParse(m_oMinutes.Text, NumberStyles.None, CultureInfo.CurrentCulture, lMinutes)
            Decimal.TryParse(m_oSeconds.Text, NumberStyles.AllowDecimalPoint, CultureInfo.CurrentCulture, dSeconds)
            SetTime(lMinutes, dSeconds)
        End Sub

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            ' Digits only, and the decimal separator in the seconds when they have decimals.
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Exit Sub
            If sender Is m_oSeconds AndAlso m_iSecondsDecimals > 0 AndAlso _
               CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.Contains(e.KeyChar) Then Exit Sub
            e.Handled = True
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs)
            ' Shows what was taken, e.g. 75 seconds typed shows as the most allowed.
            ShowTime()
        End Sub

    End Class

End Namespace
