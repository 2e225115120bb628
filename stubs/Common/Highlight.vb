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

        Public Property HideHighlight() As Boolean
            Get
                Return m_bHideHighlight
            End Get
            Set(ByVal value As Boolean)
                m_bHideHighlight = value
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

        Public Property ThicknessProportion() As Single
            Get
                Return m_sThicknessProportion
            End Get
            Set(ByVal value As Single)
                m_sThicknessProportion = value
            End Set
        End Property

        ''' <summary>
        ''' Frames the element (a control beside this one); Nothing, or anything that is no
        ''' control, hides the ring. The ring stays where it was put when the element moves.
        ''' </summary>
        Public Sub SelectedElement(ByVal Element As Object, ByVal Follow As Boolean)
            m_oElement = TryCast(Element, Control)
            Place()
        End Sub

        ''' <summary>
        ''' Hides the ring.
        ''' </summary>
        Public Sub SelectNothing()
            SelectedElement(Nothing, False)
        End Sub

        ''' <summary>
        ''' Puts the ring around the selected element, just behind it, or hides it.
        ''' </summary>
        Private Sub Place()
            Dim iWidth As Integer = CInt(m_lThickness)
            If m_oElement Is Nothing OrElse iWidth <= 0 OrElse Parent Is Nothing Then
                Visible = False
                Exit Sub
            End If

            Dim oBounds As Rectangle = m_oElement.Bounds
            oBounds.Inflate(iWidth, iWidth)
            Bounds = oBounds

            Dim oRing As New Region(New Rectangle(0, 0, oBounds.Width, oBounds.Height))
            oRing.Exclude(New Rectangle(iWidth, iWidth, oBounds.Width - 2 * iWidth, oBounds.Height - 2 * iWidth))
            Dim oOld As Region = Region
            Region = oRing
            If oOld IsNot Nothing Then oOld.Dispose()

            ' Just behind the element (a lower index is nearer the front).
            Dim oSiblings As Control.ControlCollection = Parent.Controls
            Dim iElement As Integer = oSiblings.GetChildIndex(m_oElement)
            If oSiblings.GetChildIndex(Me) > iElement Then
                oSiblings.SetChildIndex(Me, iElement + 1)
            Else
                oSiblings.SetChildIndex(Me, iElement)
            End If
            Visible = True
        End Sub

    End Class

End Namespace
