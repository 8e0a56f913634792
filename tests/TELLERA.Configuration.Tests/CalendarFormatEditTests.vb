' Drives frmCalendarFormatEdit without showing it, reaching its private members by reflection. The
' test sets the fields DataView, has FillFields build the grids, and calls the click and move
' handlers directly. AppFacadeHost answers the fields request with four selected rows in sequence
' order, and MessageWatcher catches any message box.
Imports TELLERA.Configuration

''' <summary>
''' The calendar format's selected fields: Move Down after a removal. The fields come from the
''' database, so the stand-in service answers with four selected ones.
''' </summary>
Public Class CalendarFormatEditTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    <Fact>
    Public Sub MoveDown_AfterRemovingAFieldFromTheMiddle_MovesTheChosenField()
        Dim strFields As String = AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Selected:System.Int32", "Sequence:System.Int32"},
            "{""Description"":""Event"",""ID"":1,""Selected"":1,""Sequence"":0}", "{""Description"":""Group"",""ID"":2,""Selected"":1,""Sequence"":1}",
            "{""Description"":""Room"",""ID"":3,""Selected"":1,""Sequence"":2}", "{""Description"":""Time"",""ID"":4,""Selected"":1,""Sequence"":3}")
        Using host As New AppFacadeHost(Function(r) If(r.Contains("CalendarFormat_Edit_Fields"), strFields, Nothing)), watcher As New MessageWatcher()
            Dim objFormat As New CalendarFormat()
            Using frm As New frmCalendarFormatEdit(objFormat)
                ' A form that is never shown has no binding context, so one is set here before the
                ' grids are bound.
                frm.BindingContext = New BindingContext
                Member(frm, "dvwFields").SetValue(frm, objFormat.Fields)
                Invoke(frm, "FillFields")
                Dim dgvSelected As DataGridView = CType(Member(frm, "_dgvFieldsSelected").GetValue(frm), DataGridView)

                dgvSelected.ClearSelection()
                ' Row 1 is Group, so removing it leaves Event, Room and Time.
                dgvSelected.Rows(1).Selected = True
                Invoke(frm, "btnFieldsRemoveSelected_Click", dgvSelected, EventArgs.Empty)
                dgvSelected.ClearSelection()
                ' Row 1 is now Room. Moving it down swaps it with Time, which gives Event, Time,
                ' Room.
                dgvSelected.Rows(1).Selected = True
                Invoke(frm, "MoveFieldsDown")

                Assert.Equal({"Event", "Time", "Room"}, dgvSelected.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Description").Value)))
                Assert.Empty(watcher.Messages)
            End Using
        End Using
    End Sub

End Class
