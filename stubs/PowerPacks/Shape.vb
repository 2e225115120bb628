' Stand-in for Microsoft's Visual Basic PowerPacks (shapes and PrintForm), which can't be had here.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A shape drawn by the ShapeContainer that holds it. It is no control of its own: the
    ''' container raises its Enter when it is clicked and its PreviewKeyDown while it is the
    ''' entered shape.
    ''' </summary>
    Public MustInherit Class Shape

        Private m_sName As String = ""
        ' The container that draws the shape; Nothing until it is added to one.
        Private m_oParent As ShapeContainer

        Public Event Enter As EventHandler
        Public Event PreviewKeyDown As PreviewKeyDownEventHandler

        Public Property Name() As String
            Get
                Return m_sName
            End Get
            Set(ByVal value As String)
                m_sName = value
            End Set
        End Property

        Friend Sub SetParent(ByVal Container As ShapeContainer)
            m_oParent = Container
        End Sub

        ''' <summary>
        ''' Asks the container to draw the shape again.
        ''' </summary>
        Protected Sub Invalidate()
            If m_oParent IsNot Nothing Then m_oParent.Invalidate()
        End Sub

        ''' <summary>
        ''' Draws the shape in its container's coordinates.
        ''' </summary>
        Friend MustOverride Sub Draw(ByVal g As Graphics)

        ''' <summary>
        ''' Whether a click at the point (container coordinates) hits the shape.
        ''' </summary>
        Friend MustOverride Function HitTest(ByVal Point As Point) As Boolean

        Friend Sub RaiseEnter()
            RaiseEvent Enter(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaisePreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            RaiseEvent PreviewKeyDown(Me, e)
        End Sub

    End Class

End Namespace
