''' <summary>
''' Starts the program through Module1's main, as a user does, and runs a test's steps inside
''' the menu's ShowDialog once it is up. Every form is built anew by main for each test.
''' </summary>
Module Harness

    Sub RunMain(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim start As New Timer()
        start.Interval = 50
        AddHandler start.Tick, Sub()
                                   start.Stop()
                                   Try
                                       steps()
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   For Each f As Form In New Collections.ArrayList(Application.OpenForms)
                                       If f IsNot frm1 Then f.Close()
                                   Next
                                   If frm1.Visible Then frm1.Close()
                               End Sub
        start.Start()
        Module1.main()
        start.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Lets the message loop run, timers included, until done() holds or the time is up.</summary>
    Sub PumpUntil(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until done() OrElse DateTime.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Raises MouseDown on the control as Windows Forms does for a left click at (x, y).</summary>
    Sub Click(ByVal c As Control, ByVal x As Integer, ByVal y As Integer)
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onMouseDown.Invoke(c, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

End Module
