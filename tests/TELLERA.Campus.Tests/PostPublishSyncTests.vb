Imports TELLERA.Campus

''' <summary>
''' The post-publish course updates screen's room swap on two course date rows made here, with a
''' loopback App Facade host in the place of the server. The screen is built but not shown.
''' </summary>
Public Class PostPublishSyncTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    ''' <summary>
    ''' Two unassigned course dates at the same times, each to go into the other's room: answering
    ''' No to the unassigned warning leaves the database and the rows' rooms as they were.
    ''' </summary>
    <Fact>
    Public Sub SwapRooms_DeclinedAtTheUnassignedWarning_ChangesNothing()
        Dim tbl As New DataTable("Data")
        For Each strColumn As String In {"ID", "TELLERARoomID", "CurrentRoomID", "ChangeType", "ODRoom", "OverrideBookings", "RebuildServiceOrders", "RoomNotAvailable", "BookingsMoved", "ReservationID"}
            tbl.Columns.Add(strColumn, GetType(Integer))
        Next
        For Each strColumn As String In {"Services", "Shares Space", "Days", "Start Date", "End Date", "Start Time", "End Time"}
            tbl.Columns.Add(strColumn, GetType(String))
        Next
        tbl.Rows.Add(1, 10, 20, TELLERA.Common.Constants.CampusChangeType.AllChanges, 1, 0, 1, 0, 0, 5, "No", Nothing, "MW", "1/12/2026", "5/1/2026", "9:00 AM", "10:00 AM")
        tbl.Rows.Add(2, 20, 10, TELLERA.Common.Constants.CampusChangeType.AllChanges, 1, 0, 1, 0, 0, 6, "No", Nothing, "MW", "1/12/2026", "5/1/2026", "9:00 AM", "10:00 AM")
        Using watcher As New MessageWatcher With {.AnswerYes = True, .AnswerNoTo = "not assigned"}, host As New AppFacadeHost(Function(r) Nothing)
            Using frm As New frmPostPublishSyncCourses(1, 1, New DataView(tbl), Nothing, Nothing)
                Dim dgv As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvCourses")
                dgv.DataSource = New DataView(tbl)
                dgv.Rows(0).Selected = True
                dgv.Rows(1).Selected = True

                FormReflection.Invoke(frm, "SwapRooms")

                Assert.Contains(watcher.Messages, Function(m) m.Contains("not assigned"))
                SyncLock host.Requests
                    Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_CAM_PostPublish"))
                End SyncLock
                Assert.Equal({10, 20}, dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CInt(row.Cells("TELLERARoomID").Value)))
            End Using
        End Using
    End Sub

End Class
