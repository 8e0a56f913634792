''' <summary>
''' A form shown as the active MDI child of a parent, under Xvfb, on a thread of its own: the message
''' loop runs until a timer on that thread has ticked three times. A form that keeps asking for
''' paints fails the assertions instead of hanging the run.
''' </summary>
Friend Module MdiMessageLoop

    ''' <param name="newForm">Runs on the form's thread: the test's set-up, then the form to show.</param>
    Public Sub AssertTheMessageLoopRuns(ByVal newForm As Func(Of Form))
        Dim intTicks As Integer
        Dim err As Exception = Nothing
        Dim t As New System.Threading.Thread(Sub()
                                                 Try
                                                     Using watcher As New MessageWatcher(), frmParent As New Form With {.IsMdiContainer = True}
                                                         Dim frm As Form = newForm()
                                                         frmParent.Show()
                                                         frm.MdiParent = frmParent
                                                         frm.Show()
                                                         Dim tmr As New Timer With {.Interval = 50}
                                                         AddHandler tmr.Tick, Sub() intTicks += 1
                                                         tmr.Start()
                                                         Dim sw As Stopwatch = Stopwatch.StartNew()
                                                         While intTicks < 3 AndAlso sw.Elapsed.TotalSeconds < 10
                                                             Application.DoEvents()
                                                         End While
                                                         tmr.Dispose()
                                                     End Using
                                                 Catch ex As Exception
                                                     err = ex
                                                 End Try
                                             End Sub)
        t.SetApartmentState(System.Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' Opening waits for the database's connection timeout first.
        Dim blnReturned As Boolean = t.Join(TimeSpan.FromSeconds(60))
        If Not blnReturned Then t.Abort()
        Assert.True(blnReturned, "The message loop did not return.")
        Assert.Null(err)
        Assert.True(intTicks >= 3, "The timer did not tick.")
    End Sub

End Module
