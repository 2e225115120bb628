' Stand-in for the maker's LED display library (GALRARIX.LED), which can't be had here.
Namespace GALRARIX.LED

    ''' <summary>
    ''' What LEDNumber and LEDTime share: the settings of the digits and their drawing. A control
    ''' draws a row of places, each a digit or blank (' '), with ':' standing for a separator.
    ''' </summary>
    Public MustInherit Class LEDDisplay
        Inherits Control

        Private m_eDigitType As LEDTypeEnum = LEDTypeEnum.Segments
        Private m_oFontDigitFont As Font
        Private m_iFontSize As Integer = 70
        Private m_iPaddingHoriz As Integer
        Private m_iPaddingVertical As Integer
        Private m_iSpacing As Integer

        ' Segments lit for each digit, in the order a (top), b, c, d (bottom), e, f, g (middle).
        Private Shared ReadOnly m_sSegments As String() = {"1111110", "0110000", "1101101", "1111001", "0110011", _
                                                           "1011011", "1011111", "1110000", "1111111", "1111011"}

        Protected Sub New()
            MyBase.New()
            ' Selectable and focus on click, so that the form's Enter handlers fire for it.
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or _
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        End Sub

        ''' <summary>
        ''' Seven-segment digits, or characters in FontDigitFont's family.
        ''' </summary>
        Public Property DigitType() As LEDTypeEnum
            Get
                Return m_eDigitType
            End Get
            Set(ByVal value As LEDTypeEnum)
                m_eDigitType = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The font whose family draws the digits when DigitType is FontDigit; its size is not
        ''' used, the digits are sized to fit the control. Nothing uses the control's Font.
        ''' </summary>
        Public Property FontDigitFont() As Font
            Get
                Return m_oFontDigitFont
            End Get
            Set(ByVal value As Font)
                m_oFontDigitFont = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The digit size chosen in the designer. Kept as a setting only: the digits are always
        ''' sized to fit the control's height, so that they follow a stretched layout.
        ''' </summary>
        Public Property FontSize() As Integer
            Get
                Return m_iFontSize
            End Get
            Set(ByVal value As Integer)
                m_iFontSize = value
            End Set
        End Property

        ''' <summary>
        ''' Empty pixels left and right of the digits.
        ''' </summary>
        Public Property PaddingHoriz() As Integer
            Get
                Return m_iPaddingHoriz
            End Get
            Set(ByVal value As Integer)
                m_iPaddingHoriz = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Empty pixels above and below the digits.
        ''' </summary>
        Public Property PaddingVertical() As Integer
            Get
                Return m_iPaddingVertical
            End Get
            Set(ByVal value As Integer)
                m_iPaddingVertical = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Pixels between two neighbouring digits.
        ''' </summary>
        Public Property Spacing() As Integer
            Get
                Return m_iSpacing
            End Get
            Set(ByVal value As Integer)
                m_iSpacing = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The places to draw: a digit or character each, ' ' for a blank place and ':' for a
        ''' separator.
        ''' </summary>
        Protected MustOverride Function Places() As String

        ''' <summary>
        ''' Pixels on each side of a separator.
        ''' </summary>
        Protected Overridable Function SeparatorGap() As Integer
            Return m_iSpacing
        End Function

        ''' <summary>
        ''' Draws a separator (two dots, one above the other) in the given cell.
        ''' </summary>
        Protected Overridable Sub DrawSeparator(ByVal g As Graphics, ByVal Cell As RectangleF, ByVal DotColor As Color)
            Dim fDot As Single = Cell.Width
            Using oBrush As New SolidBrush(DotColor)
                g.FillRectangle(oBrush, Cell.X, Cell.Y + Cell.Height * 0.3F - fDot / 2, fDot, fDot)
                g.FillRectangle(oBrush, Cell.X, Cell.Y + Cell.Height * 0.7F - fDot / 2, fDot, fDot)
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' The arrows are keys of the form (possession), not moves of the focus to the next control.
        ''' </summary>
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sPlaces As String = Places()
            Dim oArea As New RectangleF(m_iPaddingHoriz, m_iPaddingVertical, Width - 2 * m_iPaddingHoriz, Height - 2 * m_iPaddingVertical)
            If sPlaces.Length = 0 OrElse oArea.Width < 1 OrElse oArea.Height < 1 Then Exit Sub

            ' Widths: separators are a tenth of the height; the digits share what is left, but
            ' are never wider than 0.6 of the height. The row is centred.
            Dim fDot As Single = Math.Max(2.0F, oArea.Height / 10)
            Dim iDigits As Integer = 0
            Dim fFixed As Single = 0
            For i As Integer = 0 To sPlaces.Length - 1
                If sPlaces(i) = ":"c Then
                    fFixed += fDot
                Else
                    iDigits += 1
                End If
                If i > 0 Then fFixed += Gap(sPlaces(i - 1), sPlaces(i))
            Next
            Dim fDigit As Single = oArea.Height * 0.6F
            If iDigits > 0 Then fDigit = Math.Max(1.0F, Math.Min(fDigit, (oArea.Width - fFixed) / iDigits))
            Dim fX As Single = oArea.X + (oArea.Width - (fFixed + iDigits * fDigit)) / 2

            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' For FontDigit: the em size at which an "8" fills a cell, and where that "8" lies.
            Dim fEm As Single = 0
            Dim oEight As RectangleF
            If m_eDigitType = LEDTypeEnum.FontDigit Then fEm = DigitEm(fDigit, oArea.Height, oEight)
            For i As Integer = 0 To sPlaces.Length - 1
                If i > 0 Then fX += Gap(sPlaces(i - 1), sPlaces(i))
                If sPlaces(i) = ":"c Then
                    DrawSeparator(e.Graphics, New RectangleF(fX, oArea.Y, fDot, oArea.Height), ForeColor)
                    fX += fDot
                Else
                    Dim oCell As New RectangleF(fX, oArea.Y, fDigit, oArea.Height)
                    If fEm > 0 Then
                        DrawCharacter(e.Graphics, oCell, sPlaces(i), fEm, oEight)
                    Else
                        DrawSegments(e.Graphics, oCell, sPlaces(i))
                    End If
                    fX += fDigit
                End If
            Next
        End Sub

        ''' <summary>
        ''' Pixels between two neighbouring places.
        ''' </summary>
        Private Function Gap(ByVal Before As Char, ByVal After As Char) As Single
            If Before = ":"c OrElse After = ":"c Then Return SeparatorGap()
            Return m_iSpacing
        End Function

        ''' <summary>
        ''' The em size (pixels) of FontDigitFont's family (or Font's) at which an "8" fills a
        ''' cell of the given size; Eight gets where that "8" lies, drawn at (0, 0).
        ''' </summary>
        Private Function DigitEm(ByVal CellWidth As Single, ByVal CellHeight As Single, ByRef Eight As RectangleF) As Single
            Dim oBase As Font = If(m_oFontDigitFont, Font)
            Using oPath As New Drawing2D.GraphicsPath
                oPath.AddString("8", oBase.FontFamily, CInt(oBase.Style), 100, PointF.Empty, StringFormat.GenericTypographic)
                Dim oBounds As RectangleF = oPath.GetBounds()
                If oBounds.Width <= 0 OrElse oBounds.Height <= 0 Then Return 0
                Dim fScale As Single = Math.Min(CellWidth / oBounds.Width, CellHeight / oBounds.Height)
                Eight = New RectangleF(oBounds.X * fScale, oBounds.Y * fScale, oBounds.Width * fScale, oBounds.Height * fScale)
                Return 100 * fScale
            End Using
        End Function

        ''' <summary>
        ''' Draws a character in FontDigitFont's family: centred across the cell, and standing on
        ''' the line the "8" stands on.
        ''' </summary>
        Private Sub DrawCharacter(ByVal g As Graphics, ByVal Cell As RectangleF, ByVal Character As Char, ByVal EmSize As Single, ByVal Eight As RectangleF)
            If Character = " "c Then Exit Sub
            Dim oBase As Font = If(m_oFontDigitFont, Font)
            Using oPath As New Drawing2D.GraphicsPath, oBrush As New SolidBrush(ForeColor)
                oPath.AddString(Character, oBase.FontFamily, CInt(oBase.Style), EmSize, PointF.Empty, StringFormat.GenericTypographic)
                Dim oBounds As RectangleF = oPath.GetBounds()
                Using oMove As New Drawing2D.Matrix
                    oMove.Translate(Cell.X + (Cell.Width - oBounds.Width) / 2 - oBounds.X, Cell.Y + (Cell.Height - Eight.Height) / 2 - Eight.Y)
                    oPath.Transform(oMove)
                End Using
                g.FillPath(oBrush, oPath)
            End Using
        End Sub

        ''' <summary>
        ''' Draws a digit, or '-', as seven segments; any other character leaves the cell blank.
        ''' </summary>
        Private Sub DrawSegments(ByVal g As Graphics, ByVal Cell As RectangleF, ByVal Character As Char)
            Dim sLit As String
            If Character >= "0"c AndAlso Character <= "9"c Then
                sLit = m_sSegments(AscW(Character) - AscW("0"c))
            ElseIf Character = "-"c Then
                sLit = "0000001"
            Else
                Exit Sub
            End If

            Dim t As Single = Math.Max(1.5F, Math.Min(Cell.Width / 5, Cell.Height / 10))
            Dim fLeft As Single = Cell.Left + t / 2, fRight As Single = Cell.Right - t / 2
            Dim fTop As Single = Cell.Top + t / 2, fMid As Single = Cell.Top + Cell.Height / 2, fBottom As Single = Cell.Bottom - t / 2
            Using oBrush As New SolidBrush(ForeColor)
                If sLit(0) = "1"c Then g.FillPolygon(oBrush, Segment(fLeft, fTop, fRight, fTop, t))
                If sLit(1) = "1"c Then g.FillPolygon(oBrush, Segment(fRight, fTop, fRight, fMid, t))
                If sLit(2) = "1"c Then g.FillPolygon(oBrush, Segment(fRight, fMid, fRight, fBottom, t))
                If sLit(3) = "1"c Then g.FillPolygon(oBrush, Segment(fLeft, fBottom, fRight, fBottom, t))
                If sLit(4) = "1"c Then g.FillPolygon(oBrush, Segment(fLeft, fMid, fLeft, fBottom, t))
                If sLit(5) = "1"c Then g.FillPolygon(oBrush, Segment(fLeft, fTop, fLeft, fMid, t))
                If sLit(6) = "1"c Then g.FillPolygon(oBrush, Segment(fLeft, fMid, fRight, fMid, t))
            End Using
        End Sub

        ''' <summary>
        ''' One segment from (X1, Y1) to (X2, Y2), horizontal or vertical: a bar of the given
        ''' thickness with pointed ends, a little short of both ends so segments don't touch.
        ''' </summary>
        Private Shared Function Segment(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal Thickness As Single) As PointF()
            Dim h As Single = Thickness / 2
            Dim fGap As Single = Math.Max(0.5F, Thickness / 8)
            If Y1 = Y2 Then
                Dim a As Single = X1 + fGap, b As Single = X2 - fGap
                Return New PointF() {New PointF(a, Y1), New PointF(a + h, Y1 - h), New PointF(b - h, Y1 - h), _
                                     New PointF(b, Y1), New PointF(b - h, Y1 + h), New PointF(a + h, Y1 + h)}
            Else
                Dim a As Single = Y1 + fGap, b As Single = Y2 - fGap
                Return New PointF() {New PointF(X1, a), New PointF(X1 + h, a + h), New PointF(X1 + h, b - h), _
                                     New PointF(X1, b), New PointF(X1 - h, b - h), New PointF(X1 - h, a + h)}
            End If
        End Function

    End Class

End Namespace
