' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Namespace GALRARIX.Common

    ''' <summary>
    ''' Holds back a form's layout while many of its controls change, and repaints it once after.
    ''' </summary>
    Public Class RedrawCover

        Private m_oForm As Form

        Public Sub New(ByVal Form As Form)
            m_oForm = Form
        End Sub

        Public Sub Cover()
            m_oForm.SuspendLayout()
        End Sub

        Public Sub Uncover()
            m_oForm.ResumeLayout(True)
            ' One repaint of the form and all its controls.
            m_oForm.Invalidate(True)
        End Sub

    End Class

End Namespace
