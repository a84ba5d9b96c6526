Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms in this process, the way a user would through their menus and buttons.
Module UI
    Private Marshal As Control

    ' Runs a test on the one thread that all these tests share, which keeps reading its window
    ' messages between tests: Windows Forms under Mono hands some work (a picture loaded in the
    ' background) back to the first thread that showed a form.
    Sub Run(test As Action)
        If Marshal Is Nothing Then
            Using ready As New ManualResetEventSlim
                Dim worker As New Thread(Sub()
                                             Marshal = New Control()
                                             Marshal.CreateControl()
                                             ready.Set()
                                             Application.Run()
                                         End Sub) With {.IsBackground = True}
                worker.SetApartmentState(ApartmentState.STA)
                worker.Start()
                ready.Wait()
            End Using
        End If
        Marshal.Invoke(test)
    End Sub

    ' Calls open, which shows a modal window or sends the key that does, and hands that window to use while it is open.
    ' use must close it; on a failure the window is closed here.
    Sub WithDialog(open As Action, use As Action(Of Form))
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim seen As Boolean = False
        Dim failure As Exception = Nothing
        Dim poll As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f))
                                  If dialog Is Nothing Then Return
                                  poll.Stop()
                                  seen = True
                                  Try
                                      use(dialog)
                                  Catch ex As Exception
                                      failure = ex
                                      dialog.Close()
                                  End Try
                              End Sub
        poll.Start()
        open()
        ' a window opened by a key that X delivers opens only once this thread reads that key
        Dim until = DateTime.Now.AddSeconds(10)
        While Not seen AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        poll.Dispose()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
        Assert.True(seen, "no window opened")
    End Sub

    ' A click on a control that has no PerformClick, such as a form or a picture.
    Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ' frmMain, shown. Closing it ends the process (its FormClosing ends with End): tests dispose it instead.
    Function OpenMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Return main
    End Function
End Module
