' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' A ring in the control's BackColor around the selected element of a form. The control takes
    ''' the element's bounds, widened by the ring, and a Region that leaves out the middle; it
    ''' stands just behind the element, so the element covers the middle even where a Region
    ''' cuts no hole in the window (Mono).
    ''' </summary>
    Public Class Highlight
        Inherits Control

        Private m_bHideHighlight As Boolean
        Private m_lThickness As Long = 3
        Private m_sThicknessProportion As Single = 1.0F
        Private m_oElement As Control

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            ' Nothing is selected yet.
            Visible = False
        End Sub

        ''' <summary>
        ''' True keeps the ring hidden whatever is selected.
        ''' </summary>
        Public Property HideHighlight() As Boolean
            Get
                Return m_bHideHighlight
            End Get
            Set(ByVal value As Boolean)
                m_bHideHighlight = value
                Place()
            End Set
        End Property

        ''' <summary>
        ''' The ring's width in pixels; 0 hides it.
        ''' </summary>
        Public Property Thickness() As Long
            Get
                Return m_lThickness
            End Get
            Set(ByVal value As Long)
                m_lThickness = Math.Max(0, value)
                Place()
            End Set
        End Property

        ''' <summary>
        ''' A factor on Thickness (1 draws Thickness pixels), e.g. to follow a stretched layout.
        ''' </summary>
        Public Property ThicknessProportion() As Single
            Get
                Return m_sThicknessProportion
            End Get
            Set(ByVal value As Single)
                m_sThicknessProportion = Math.Max(0, value)
                Place()
            End Set
        End Property

        ''' <summary>
        ''' Frames the element (a control); Nothing, or anything that is no control, hides the
        ''' ring. Follow keeps the ring around the element when it moves or is resized; otherwise
        ''' it stays where it was put.
        ''' </summary>
        Public Sub SelectedElement(ByVal Element As Object, ByVal Follow As Boolean)
            If m_oElement IsNot Nothing Then
                RemoveHandler m_oElement.Move, AddressOf Element_Changed
                RemoveHandler m_oElement.Resize, AddressOf Element_Changed
            End If
            m_oElement = TryCast(Element, Control)
            If m_oElement IsNot Nothing AndAlso Follow Then
                AddHandler m_oElement.Move, AddressOf Element_Changed
                AddHandler m_oElement.Resize, AddressOf Element_Changed
            End If
            Place()
        End Sub

        ''' <summary>
        ''' Hides the ring.
        ''' </summary>
        Public Sub SelectNothing()
            SelectedElement(Nothing, False)
        End Sub

        Private Sub Element_Changed(ByVal sender As Object, ByVal e As EventArgs)
            Place()
        End Sub

        ''' <summary>
        ''' Puts the ring around the selected element, just behind it, or hides it.
        ''' </summary>
        Private Sub Place()
            Dim iWidth As Integer = CInt(Math.Round(m_lThickness * m_sThicknessProportion))
            ' What stands for the element among this control's siblings: the element, or the
            ' container that holds it.
            Dim oSibling As Control = m_oElement
            Do While oSibling IsNot Nothing AndAlso oSibling.Parent IsNot Parent
                oSibling = oSibling.Parent
            Loop
            If oSibling Is Nothing OrElse m_bHideHighlight OrElse iWidth <= 0 OrElse Parent Is Nothing Then
                Visible = False
                Exit Sub
            End If

            ' The element's bounds in this control's parent.
            Dim oBounds As Rectangle = m_oElement.Bounds
            If m_oElement IsNot oSibling Then
                oBounds.Location = Parent.PointToClient(m_oElement.Parent.PointToScreen(oBounds.Location))
            End If
            oBounds.Inflate(iWidth, iWidth)
            Bounds = oBounds

            Dim oRing As New Region(New Rectangle(0, 0, oBounds.Width, oBounds.Height))
            oRing.Exclude(New Rectangle(iWidth, iWidth, oBounds.Width - 2 * iWidth, oBounds.Height - 2 * iWidth))
            Dim oOld As Region = Region
            Region = oRing
            If oOld IsNot Nothing Then oOld.Dispose()

            ' Just behind the element (a lower index is nearer the front); in front of all when
            ' the element lies inside another control, which would hide the ring.
            Dim oSiblings As Control.ControlCollection = Parent.Controls
            Dim iElement As Integer = oSiblings.GetChildIndex(oSibling)
            If oSibling IsNot m_oElement Then
                BringToFront()
            ElseIf oSiblings.GetChildIndex(Me) > iElement Then
                oSiblings.SetChildIndex(Me, iElement + 1)
            Else
                oSiblings.SetChildIndex(Me, iElement)
            End If
            Visible = True
        End Sub

    End Class

End Namespace
