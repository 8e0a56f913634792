Imports System.Threading
Imports TELLERA.Reservations

''' <summary>
''' The book shown as the active MDI child under Xvfb draws itself and then rests: the message loop
''' goes on, so a timer on the same thread ticks. The forms run on their own thread, so a book that
''' keeps asking for paints fails the test instead of hanging the run.
''' </summary>
Public Class BookPaintTests

    <Fact>
    Public Sub Book_AsTheActiveMdiChild_LetsTheMessageLoopRun()
        Dim intTicks As Integer
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    TestGlobals.SetUp()
                                    Using watcher As New MessageWatcher(), frmParent As New Form With {.IsMdiContainer = True}
                                        frmParent.Show()
                                        Dim frm As New frmBook With {.MdiParent = frmParent}
                                        frm.Show()
                                        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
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
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ' Opening waits for the database's connection timeout first.
        Dim blnReturned As Boolean = t.Join(TimeSpan.FromSeconds(60))
        If Not blnReturned Then t.Abort()
        Assert.True(blnReturned, "The message loop did not return.")
        Assert.Null(err)
        Assert.True(intTicks >= 3, "The timer did not tick.")
    End Sub

End Class
