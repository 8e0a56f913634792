Imports TELLERA.Reservations

''' <summary>
''' The book shown as the active MDI child under Xvfb draws itself and then rests: the message loop
''' goes on, so a timer on the same thread ticks (MdiMessageLoop).
''' </summary>
Public Class BookPaintTests

    <Fact>
    Public Sub Book_AsTheActiveMdiChild_LetsTheMessageLoopRun()
        AssertTheMessageLoopRuns(Function()
                                     TestGlobals.SetUp()
                                     Return New frmBook
                                 End Function)
    End Sub

End Class
