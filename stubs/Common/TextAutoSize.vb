' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' A group of labels that share one font size: the largest at which every label's text fits
    ''' its label.
    ''' </summary>
    Public Class TextAutoSize

        Private m_aoLabels As Label()

        ''' <summary>
        ''' Each text is measured on one line (WordWrap is always False here). A new text in any of
        ''' the labels fits the group again.
        ''' </summary>
        Public Sub New(ByVal WordWrap As Boolean, ByVal ParamArray Labels() As Label)
            m_aoLabels = If(Labels, New Label() {})
            For Each oLabel As Label In m_aoLabels
                AddHandler oLabel.TextChanged, Sub() RefreshFont()
            Next
        End Sub

        ''' <summary>
        ''' Gives all the labels the largest size at which each text fits, keeping each label's
        ''' font family and style.
        ''' </summary>
        Public Sub RefreshFont()
            Dim sSize As Single = Single.MaxValue
            For Each oLabel As Label In m_aoLabels
                If oLabel.Text.Length > 0 Then sSize = Math.Min(sSize, LargestFit(oLabel))
            Next
            If sSize = Single.MaxValue Then Exit Sub ' No text to fit

            For Each oLabel As Label In m_aoLabels
                If oLabel.Font.Size <> sSize Then
                    oLabel.Font = New Font(oLabel.Font.FontFamily, sSize, oLabel.Font.Style, oLabel.Font.Unit, oLabel.Font.GdiCharSet)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The largest font size (in the label's font unit) at which its text fits, found by
        ''' halving: sizes up to the label's height in pixels are tried, as no larger one can fit.
        ''' </summary>
        Private Function LargestFit(ByVal Label As Label) As Single
            Dim oRoom As New Size(Label.ClientSize.Width - Label.Padding.Horizontal, Label.ClientSize.Height - Label.Padding.Vertical)
            Dim sLow As Single = 1.0F
            Dim sHigh As Single = Math.Max(1.0F, oRoom.Height)
            If Not Fits(Label, sLow, oRoom) Then Return sLow
            Do While sHigh - sLow > 0.25F
                Dim sMid As Single = (sLow + sHigh) / 2
                If Fits(Label, sMid, oRoom) Then
                    sLow = sMid
                Else
                    sHigh = sMid
                End If
            Loop
            Return CSng(Math.Floor(sLow * 4) / 4)
        End Function

        Private Function Fits(ByVal Label As Label, ByVal FontSize As Single, ByVal Room As Size) As Boolean
            Dim eFlags As TextFormatFlags = TextFormatFlags.Default
            If Not Label.UseMnemonic Then eFlags = eFlags Or TextFormatFlags.NoPrefix
            Using oFont As New Font(Label.Font.FontFamily, FontSize, Label.Font.Style, Label.Font.Unit, Label.Font.GdiCharSet)
                Dim oNeeded As Size = TextRenderer.MeasureText(Label.Text, oFont, Size.Empty, eFlags)
                Return oNeeded.Width <= Room.Width AndAlso oNeeded.Height <= Room.Height
            End Using
        End Function

    End Class

End Namespace
