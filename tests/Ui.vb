Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: every test body runs on one UI thread, where the program's forms live, starting
''' from a fresh program: no windows open, no registry entries, the default options.
''' </summary>
Friend Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartUiThread()
    Private Defaults As MD.Options.OptionStore

    Private Function StartUiThread() As Thread
        Dim oThread As New Thread(Sub()
                                      For Each oWork As Action In Work.GetConsumingEnumerable()
                                          oWork()
                                      Next
                                  End Sub)
        oThread.IsBackground = True
        oThread.SetApartmentState(ApartmentState.STA)
        oThread.Start()
        Return oThread
    End Function

    Friend Sub Run(ByVal oBody As Action)
        Dim oError As Exception = Nothing
        Using oDone As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Fresh()
                             oBody()
                         Catch ex As Exception
                             oError = ex
                         End Try
                         oDone.Set()
                     End Sub)
            oDone.Wait()
        End Using
        If oError IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oError).Throw()
    End Sub

    Private Sub Fresh()
        For Each oWindow As Form In Application.OpenForms.Cast(Of Form).ToArray()
            oWindow.Dispose()
        Next
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & cAppName, False)
        If Defaults Is Nothing Then
            Defaults = New MD.Options.OptionStore
            Defaults.Copy(SBOptions)
        End If
        SBOptions.Copy(Defaults)
    End Sub

    Friend Function Board() As frmScoreboard
        Return Water_Polo_Scoreboard_Pro.My.MyProject.Forms.frmScoreboard
    End Function

    Friend Function Controller() As frmController
        Return Water_Polo_Scoreboard_Pro.My.MyProject.Forms.frmController
    End Function

    ''' <summary>
    ''' Starts the scoreboard as the program does and lets it settle.
    ''' </summary>
    Friend Function Start() As frmScoreboard
        Board.Show()
        Pump(100)
        Return Board()
    End Function

    ''' <summary>
    ''' Lets the windows run (timers, painting) for the given time.
    ''' </summary>
    Friend Sub Pump(ByVal iMilliseconds As Integer)
        Dim oWatch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While oWatch.ElapsedMilliseconds < iMilliseconds
    End Sub

    Friend Sub Press(ByVal oWindow As Form, ByVal eKey As Keys)
        Board.frmScoreboard_KeyDown(oWindow, New KeyEventArgs(eKey))
        Board.frmScoreboard_KeyUp(oWindow, New KeyEventArgs(eKey))
    End Sub

    ''' <summary>
    ''' Runs oAct; once it shows a window whose type has the given name, oHandle gets the window.
    ''' </summary>
    Friend Sub WhenShown(ByVal sType As String, ByVal oHandle As Action(Of Form), ByVal oAct As Action)
        Dim oError As Exception = Nothing
        Dim oTimer As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler oTimer.Tick, Sub()
                                    Dim oWindow As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType.Name = sType AndAlso f.Visible)
                                    If oWindow Is Nothing Then Exit Sub
                                    oTimer.Stop()
                                    Try
                                        oHandle(oWindow)
                                    Catch ex As Exception
                                        ' A failed check closes the window, so the test ends.
                                        oError = ex
                                        oWindow.Close()
                                    End Try
                                End Sub
        oTimer.Start()
        oAct()
        oTimer.Dispose()
        If oError IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oError).Throw()
    End Sub

    ''' <summary>
    ''' Runs oAct, answering the message box it shows as a user would; returns the message, or
    ''' Nothing when none was shown.
    ''' </summary>
    Friend Function Answer(ByVal eAnswer As DialogResult, ByVal oAct As Action) As String
        Dim sMessage As String = Nothing
        WhenShown("MessageBoxForm", Sub(oBox)
                                        sMessage = oBox.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oBox)
                                        oBox.DialogResult = eAnswer
                                    End Sub, oAct)
        Return sMessage
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as a user's input does.
    ''' </summary>
    Friend Sub Raise(ByVal oControl As Control, ByVal sOnEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(sOnEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oControl, {e})
    End Sub

    Friend Function Text(ByVal oWindow As Form, ByVal sName As String) As String
        Return oWindow.Controls(sName).Text
    End Function

End Module
