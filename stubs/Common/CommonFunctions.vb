' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' Helpers shared by the forms.
    ''' </summary>
    Public Class CommonFunctions

        ''' <summary>
        ''' Scales the shapes of a ShapeContainer by Factor, as Control.ScaleControl scales the
        ''' controls on a form: for a form's ScaleControl override, since WinForms' automatic
        ''' scaling does not reach the shapes. A shape moves and sizes as a child control does, so
        ''' its X and width follow the form's X or width being scaled, its Y and height the form's
        ''' Y or height (Mono hands a form Size alone, as its own place stays, while its children
        ''' move).
        ''' </summary>
        Public Shared Sub ScaleShapes(ByVal Container As PowerPacks.ShapeContainer, ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
            If Container Is Nothing Then Exit Sub
            Dim bX As Boolean = (Specified And (BoundsSpecified.X Or BoundsSpecified.Width)) <> 0
            Dim bY As Boolean = (Specified And (BoundsSpecified.Y Or BoundsSpecified.Height)) <> 0
            For Each oShape As PowerPacks.Shape In Container.Shapes
                Dim oRectangle As PowerPacks.RectangleShape = TryCast(oShape, PowerPacks.RectangleShape)
                If oRectangle IsNot Nothing Then
                    Dim oBounds As New Rectangle(oRectangle.Location, oRectangle.Size)
                    If bX Then
                        oBounds.X = CInt(Math.Round(oBounds.X * Factor.Width))
                        oBounds.Width = CInt(Math.Round(oBounds.Width * Factor.Width))
                    End If
                    If bY Then
                        oBounds.Y = CInt(Math.Round(oBounds.Y * Factor.Height))
                        oBounds.Height = CInt(Math.Round(oBounds.Height * Factor.Height))
                    End If
                    oRectangle.Location = oBounds.Location
                    oRectangle.Size = oBounds.Size
                End If
            Next
        End Sub

    End Class

End Namespace
