' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' Stretches a form's layout with the form: every control's bounds and font (and the shapes
    ''' of its ShapeContainers) are recorded once, then scaled to the form's client size. A
    ''' Highlight is left out, as it places itself around its element.
    ''' </summary>
    Public Class Stretch

        ''' <summary>
        ''' A control as recorded.
        ''' </summary>
        Private Class ControlRecord
            Public Control As Control
            Public Bounds As Rectangle
            Public Font As Font
        End Class

        Private m_oForm As Form
        Private m_oRecordedSize As Size
        Private m_oControls As New List(Of ControlRecord)
        Private m_oShapes As New Dictionary(Of PowerPacks.RectangleShape, Rectangle)

        ''' <summary>
        ''' Every control is stretched (LeaveOut is always Nothing here).
        ''' </summary>
        Public Sub New(ByVal Form As Form, ByVal LeaveOut As Control())
            m_oForm = Form
        End Sub

        ''' <summary>
        ''' Records the form's client size and every control's bounds and font as the layout to
        ''' stretch from.
        ''' </summary>
        Public Sub RecordProps()
            m_oRecordedSize = m_oForm.ClientSize
            m_oControls.Clear()
            m_oShapes.Clear()
            Record(m_oForm)
        End Sub

        ''' <summary>
        ''' Scales the recorded layout to the form's client size (ToSize is always Nothing here):
        ''' bounds by the width and height factors, fonts by the smaller of the two.
        ''' </summary>
        Public Sub StretchProps(ByVal ToSize As Size?)
            Dim oSize As Size = m_oForm.ClientSize
            ' A minimised form has no client area to stretch to.
            If m_oRecordedSize.Width <= 0 OrElse m_oRecordedSize.Height <= 0 OrElse oSize.Width <= 0 OrElse oSize.Height <= 0 Then Exit Sub

            Dim fX As Single = CSng(oSize.Width / m_oRecordedSize.Width)
            Dim fY As Single = CSng(oSize.Height / m_oRecordedSize.Height)
            Dim fFont As Single = Math.Min(fX, fY)
            For Each oRecord As ControlRecord In m_oControls
                Dim fFontSize As Single = Math.Max(1.0F, oRecord.Font.Size * fFont)
                If oRecord.Control.Font.Size <> fFontSize Then
                    oRecord.Control.Font = New Font(oRecord.Font.FontFamily, fFontSize, oRecord.Font.Style, oRecord.Font.Unit, oRecord.Font.GdiCharSet)
                End If
                oRecord.Control.Bounds = Scaled(oRecord.Bounds, fX, fY)
            Next
            For Each oShape As KeyValuePair(Of PowerPacks.RectangleShape, Rectangle) In m_oShapes
                Dim oBounds As Rectangle = Scaled(oShape.Value, fX, fY)
                oShape.Key.Location = oBounds.Location
                oShape.Key.Size = oBounds.Size
            Next
        End Sub

        ''' <summary>
        ''' Records the children of a control, each before its own children, so that stretching
        ''' sets a parent before what it holds.
        ''' </summary>
        Private Sub Record(ByVal Parent As Control)
            For Each oControl As Control In Parent.Controls
                ' A Highlight places itself around its element, so it is left to do so.
                If Not TypeOf oControl Is Highlight Then
                    m_oControls.Add(New ControlRecord With {.Control = oControl, .Bounds = oControl.Bounds, .Font = oControl.Font})
                    Dim oContainer As PowerPacks.ShapeContainer = TryCast(oControl, PowerPacks.ShapeContainer)
                    If oContainer IsNot Nothing Then
                        For Each oShape As PowerPacks.Shape In oContainer.Shapes
                            Dim oRectangle As PowerPacks.RectangleShape = TryCast(oShape, PowerPacks.RectangleShape)
                            If oRectangle IsNot Nothing Then m_oShapes(oRectangle) = New Rectangle(oRectangle.Location, oRectangle.Size)
                        Next
                    End If
                    Record(oControl)
                End If
            Next
        End Sub

        Private Shared Function Scaled(ByVal Bounds As Rectangle, ByVal X As Single, ByVal Y As Single) As Rectangle
            Return New Rectangle(CInt(Math.Round(Bounds.X * X)), CInt(Math.Round(Bounds.Y * Y)), _
                                 CInt(Math.Round(Bounds.Width * X)), CInt(Math.Round(Bounds.Height * Y)))
        End Function

    End Class

End Namespace
