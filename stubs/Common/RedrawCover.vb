' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' Holds back a form's layout while many of its controls change, and repaints it once after.
    ''' Covers may nest; the last Uncover lets the form go.
    ''' </summary>
    Public Class RedrawCover

        Private m_oForm As Form
        Private m_iDepth As Integer

        Public Sub New(ByVal Form As Form)
            m_oForm = Form
        End Sub

        Public Sub Cover()
            m_iDepth += 1
            If m_iDepth = 1 Then m_oForm.SuspendLayout()
        End Sub

        Public Sub Uncover()
            If m_iDepth = 0 Then Exit Sub
            m_iDepth -= 1
            If m_iDepth = 0 Then
                m_oForm.ResumeLayout(True)
                ' One repaint of the form and all its controls.
                m_oForm.Invalidate(True)
            End If
        End Sub

    End Class

End Namespace
