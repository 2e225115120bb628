Imports System.Linq
Imports System.Reflection
Imports Basketball_Scoreboard_Dual
Imports GALRARIX.Options

''' <summary>
''' Starts the program as its own start does (the scoreboard is shown and loads the saved options),
''' and acts on its windows as an operator would: clicks, keys and answers to its dialogs.
''' </summary>
Friend Module TestSupport

    Private m_oDefaults As OptionStore

    Public Function Scoreboard() As frmScoreboard
        Return Global.Basketball_Scoreboard_Dual.My.MyProject.Forms.frmScoreboard
    End Function

    Public Function Controller() As frmController
        Return Global.Basketball_Scoreboard_Dual.My.MyProject.Forms.frmController
    End Function

    ''' <summary>
    ''' A first run: no saved options or window states, every option at its default.
    ''' </summary>
    Public Sub StartFirstRun()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & cAppName, False)
        Restart()
    End Sub

    ''' <summary>
    ''' Ends the windows without the exit question, then starts again from the saved options.
    ''' </summary>
    Public Sub Restart()
        StopProgram()
        If m_oDefaults Is Nothing Then
            m_oDefaults = New OptionStore
            m_oDefaults.Copy(SBOptions)
        End If
        SBOptions.Copy(m_oDefaults)
        Scoreboard().Show()
        Application.DoEvents()
    End Sub

    Public Sub StopProgram()
        With Global.Basketball_Scoreboard_Dual.My.MyProject.Forms
            If Not .frmScoreboard Is Nothing AndAlso Not .frmScoreboard.IsDisposed Then .frmScoreboard.BuzzerStop()
            .frmScoreboard = Nothing
            .frmController = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Raises a control's event the way a user's action does, through its protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal oControl As Control, ByVal sMethod As String, ByVal oArgs As EventArgs)
        oControl.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {oArgs.GetType()}, Nothing).Invoke(oControl, New Object() {oArgs})
    End Sub

    Public Sub Click(ByVal oControl As Control)
        Raise(oControl, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Public Sub PressKey(ByVal oForm As Form, ByVal eKey As Keys)
        Raise(oForm, "OnKeyDown", New KeyEventArgs(eKey))
        Raise(oForm, "OnKeyUp", New KeyEventArgs(eKey))
    End Sub

    Public Function PrivateField(ByVal oObject As Object, ByVal sName As String) As Object
        Return oObject.GetType().GetField(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oObject)
    End Function

    ''' <summary>
    ''' Keeps the windows running for a while, timers and all.
    ''' </summary>
    Public Sub Wait(ByVal iMilliseconds As Integer)
        Dim oWatch As Stopwatch = Stopwatch.StartNew()
        Do While oWatch.ElapsedMilliseconds < iMilliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs Answer on the next modal dialog of the given kind once it is showing (a message box
    ''' when sKind is "MessageBox").
    ''' </summary>
    Public Sub WhenDialogShows(ByVal sKind As String, ByVal Answer As Action(Of Form))
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    Dim oDialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.GetType().FullName.Contains(sKind))
                                    If Not oDialog Is Nothing Then
                                        oTimer.Dispose()
                                        Answer(oDialog)
                                    End If
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with the button of that text; gives back what it said.
    ''' </summary>
    Public Function AnswerMessage(ByVal sButton As String) As Func(Of String)
        Dim sText As String = Nothing
        WhenDialogShows("MessageBox", Sub(oBox)
                                          sText = CStr(PrivateField(oBox, "msgbox_text"))
                                          PressButton(oBox, sButton)
                                      End Sub)
        Return Function() sText
    End Function

    Public Sub PressButton(ByVal oParent As Control, ByVal sText As String)
        For Each oButton As Button In oParent.Controls.OfType(Of Button)()
            If oButton.Text.Replace("&", "") = sText Then
                oButton.PerformClick()
                Exit Sub
            End If
        Next
        Assert.Fail("No button " & sText & " on " & oParent.Text)
    End Sub

End Module

''' <summary>
''' Each test starts from a first run with the Control Screen shown, and ends the windows after.
''' </summary>
Public MustInherit Class ControlScreenFixture

    <SetUp>
    Public Sub StartProgram()
        StartFirstRun()
        Controller().Show()
    End Sub

    <TearDown>
    Public Sub EndProgram()
        StopProgram()
    End Sub

End Class
