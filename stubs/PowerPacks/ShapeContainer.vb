' Stand-in for Microsoft's Visual Basic PowerPacks (shapes and PrintForm), which can't be had here.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A control that draws its shapes over its background (its parent's BackColor unless set).
    ''' The designer adds it last, so it stands behind the form's other controls.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private m_oShapes As ShapeCollection
        Private m_oEntered As Shape

        Public Sub New()
            MyBase.New()
            m_oShapes = New ShapeCollection(Me)
            ' Selectable, so a click on a shape can focus the container.
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or _
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        End Sub

        Public ReadOnly Property Shapes() As ShapeCollection
            Get
                Return m_oShapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Last first, so the first shape ends up on top.
            For i As Integer = m_oShapes.Count - 1 To 0 Step -1
                m_oShapes(i).Draw(e.Graphics)
            Next
        End Sub

        ''' <summary>
        ''' A click focuses the container; a click on a shape's border makes that shape the entered
        ''' one and raises its Enter.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            Dim oHit As Shape = Nothing
            For Each oShape As Shape In m_oShapes
                If oShape.HitTest(e.Location) Then
                    oHit = oShape
                    Exit For
                End If
            Next
            If oHit IsNot m_oEntered Then
                m_oEntered = oHit
                If oHit IsNot Nothing Then oHit.RaiseEnter()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ' Coming back later enters the shape anew.
            m_oEntered = Nothing
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            If m_oEntered IsNot Nothing Then m_oEntered.RaisePreviewKeyDown(e)
            MyBase.OnPreviewKeyDown(e)
        End Sub

    End Class

End Namespace
