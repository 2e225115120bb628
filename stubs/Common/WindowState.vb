' Stand-in for the maker's common controls library (GALRARIX.Common), which can't be had here.
Imports Microsoft.Win32

Namespace GALRARIX.Common

    ''' <summary>
    ''' Keeps a form's position, size and state in the registry under
    ''' HKEY_CURRENT_USER\Software\AppName\WindowName, and flips it to full screen and back.
    ''' </summary>
    Public Class WindowState

        Private m_sKeyPath As String
        Private m_oForm As Form
        ' What full screen replaced, to go back to it; m_bFullScreen tells whether it is on.
        Private m_bFullScreen As Boolean
        Private m_eOldBorder As FormBorderStyle
        Private m_eOldState As FormWindowState
        Private m_oOldBounds As Rectangle

        Public Sub New(ByVal AppName As String, ByVal WindowName As String, ByVal Form As Form)
            m_sKeyPath = "Software\" & AppName & "\" & WindowName
            m_oForm = Form
        End Sub

        ''' <summary>
        ''' Puts the form where Save left it; changes nothing when nothing was saved.
        ''' </summary>
        Public Sub Load()
            Using oKey As RegistryKey = Registry.CurrentUser.OpenSubKey(m_sKeyPath)
                If oKey Is Nothing Then Exit Sub
                Dim oBounds As New Rectangle(CInt(oKey.GetValue("Left", m_oForm.Left)), CInt(oKey.GetValue("Top", m_oForm.Top)), _
                                             CInt(oKey.GetValue("Width", m_oForm.Width)), CInt(oKey.GetValue("Height", m_oForm.Height)))
                Dim eState As FormWindowState = CType(CInt(oKey.GetValue("State", CInt(FormWindowState.Normal))), FormWindowState)

                ' A place off every screen (a screen since removed) keeps the form where it is.
                Dim bOnScreen As Boolean = False
                For Each oScreen As Screen In Screen.AllScreens
                    If oScreen.WorkingArea.IntersectsWith(oBounds) Then bOnScreen = True
                Next
                If Not bOnScreen Then oBounds.Location = m_oForm.Location

                m_oForm.WindowState = FormWindowState.Normal
                m_oForm.StartPosition = FormStartPosition.Manual
                m_oForm.Bounds = oBounds
                ' A minimised window comes back as a normal one.
                If eState = FormWindowState.Maximized Then m_oForm.WindowState = FormWindowState.Maximized
            End Using
        End Sub

        ''' <summary>
        ''' Saves the form's position, size and state; in full screen, those from before it.
        ''' </summary>
        Public Sub Save()
            Dim oBounds As Rectangle
            Dim eState As FormWindowState
            If m_bFullScreen Then
                oBounds = m_oOldBounds
                eState = m_eOldState
            Else
                oBounds = NormalBounds()
                eState = m_oForm.WindowState
            End If
            If eState = FormWindowState.Minimized Then eState = FormWindowState.Normal

            Using oKey As RegistryKey = Registry.CurrentUser.CreateSubKey(m_sKeyPath)
                oKey.SetValue("Left", oBounds.Left)
                oKey.SetValue("Top", oBounds.Top)
                oKey.SetValue("Width", oBounds.Width)
                oKey.SetValue("Height", oBounds.Height)
                oKey.SetValue("State", CInt(eState))
            End Using
        End Sub

        ''' <summary>
        ''' Full screen (borderless and maximised) on, or back to what it was.
        ''' </summary>
        Public Sub FlipFullScreen()
            If Not m_bFullScreen Then
                m_eOldBorder = m_oForm.FormBorderStyle
                m_eOldState = m_oForm.WindowState
                m_oOldBounds = NormalBounds()
                m_bFullScreen = True
                ' Through Normal, so that maximising takes the border's room too. The bounds are
                ' set to the screen's as well, for where no window manager maximises (Xvfb).
                m_oForm.WindowState = FormWindowState.Normal
                m_oForm.FormBorderStyle = FormBorderStyle.None
                m_oForm.Bounds = Screen.FromControl(m_oForm).Bounds
                m_oForm.WindowState = FormWindowState.Maximized
            Else
                m_bFullScreen = False
                m_oForm.WindowState = FormWindowState.Normal
                m_oForm.FormBorderStyle = m_eOldBorder
                m_oForm.Bounds = m_oOldBounds
                m_oForm.WindowState = m_eOldState
            End If
        End Sub

        ''' <summary>
        ''' The form's bounds when its state is Normal.
        ''' </summary>
        Private Function NormalBounds() As Rectangle
            If m_oForm.WindowState = FormWindowState.Normal Then Return m_oForm.Bounds
            Return m_oForm.RestoreBounds
        End Function

    End Class

End Namespace
