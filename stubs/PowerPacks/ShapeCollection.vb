' Stand-in for Microsoft's Visual Basic PowerPacks (shapes and PrintForm), which can't be had here.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' The shapes of a ShapeContainer; the first is drawn on top.
    ''' </summary>
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private m_oOwner As ShapeContainer

        Friend Sub New(ByVal Owner As ShapeContainer)
            m_oOwner = Owner
        End Sub

        Public Sub AddRange(ByVal Shapes As Shape())
            For Each oShape As Shape In Shapes
                Add(oShape)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal Index As Integer, ByVal Item As Shape)
            MyBase.InsertItem(Index, Item)
            Item.SetParent(m_oOwner)
            m_oOwner.Invalidate()
        End Sub

    End Class

End Namespace
