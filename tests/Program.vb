Imports System.Runtime.ExceptionServices

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Swift Hash as a user starts it, through its own Main, and drives its windows.
''' </summary>
Friend Module Program

    ' Mono's Windows Forms hands background work back to the thread that first made a window, so
    ' every run of the program takes its turn on this one thread.
    Private ReadOnly Runs As Concurrent.BlockingCollection(Of Action) = StartUiThread()

    Private Function StartUiThread() As Concurrent.BlockingCollection(Of Action)
        Dim queue As New Concurrent.BlockingCollection(Of Action)
        Dim ui As New Threading.Thread(
            Sub()
                For Each runProgram In queue.GetConsumingEnumerable()
                    runProgram()
                Next
            End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Return queue
    End Function

    ''' <summary>
    ''' Starts the program with args on the UI thread, runs check on the main window once it is
    ''' open, then closes the window so that Main returns. A failed check or start fails the
    ''' caller.
    ''' </summary>
    Sub Run(ByVal args As String(), ByVal check As Action(Of FrmMain))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim finished As New Threading.ManualResetEventSlim()
        Runs.Add(
            Sub()
                WhenOpen(Function(window) TypeOf window Is FrmMain,
                    Sub(main)
                        Try
                            check(DirectCast(main, FrmMain))
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                        main.Close()
                    End Sub)
                Try
                    GetType(FrmMain).Assembly.EntryPoint.Invoke(Nothing, New Object() {args})
                Catch ex As Reflection.TargetInvocationException
                    failure = ExceptionDispatchInfo.Capture(ex.InnerException)
                End Try
                finished.Set()
            End Sub)
        finished.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs action on the first visible window that isWanted picks once the message loop shows
    ''' one, as a user acts on a window that the program has opened.
    ''' </summary>
    Sub WhenOpen(ByVal isWanted As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim window = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso isWanted(f))
                If window IsNot Nothing Then
                    timer.Stop()
                    action(window)
                End If
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Pumps the message loop until condition holds, as the program's own loop would.
    ''' </summary>
    Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        Do Until condition()
            If Date.Now > limit Then Throw New TimeoutException("The window did not reach the expected state.")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Function Find(Of T As Control)(ByVal window As Control, ByVal name As String) As T
        Return DirectCast(window.Controls.Find(name, True)(0), T)
    End Function
End Module
