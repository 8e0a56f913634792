Imports TELLERA.Campus

''' <summary>
''' The scenario resolve screen's room actions on rows made here. The dialogs they open are closed
''' by a timer on the test's thread, which first reads what the screen handed them.
''' </summary>
Public Class ScenarioResolveTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    ''' <summary>The form, not shown, with one course date row bound to its grid.</summary>
    Private Shared Function NewResolveForm(ByVal objAccumulatedCapacity As Object) As frmScenarioResolve
        Dim tbl As New DataTable("Data")
        For Each strColumn As String In {"ID", "CrossListDatesParentID", "EstimatedEnrollment", "AccumulatedEnrollment", "AccumulatedCapacity"}
            tbl.Columns.Add(strColumn, GetType(Integer))
        Next
        tbl.Rows.Add(7, 0, 25, 30, objAccumulatedCapacity)
        Dim frm As New frmScenarioResolve(1, 1, "Scenario")
        FormReflection.Find(Of DevExpress.XtraGrid.GridControl)(frm, "dgvCourseDates").DataSource = New DataView(tbl)
        Return frm
    End Function

    <Fact>
    Public Sub AssignRoom_ForARowWithNoAccumulatedCapacity_OpensThePickerWithTheEstimatedEnrollment()
        Using watcher As New MessageWatcher(), frm As frmScenarioResolve = NewResolveForm(DBNull.Value)
            Dim intEnrollment As Integer = -9999
            RunClosingDialog(frm, "AssignRoom", GetType(frmAcademicRoomPicker), Sub(dlg) intEnrollment = CInt(Member(dlg, "intEstimatedEnrollment").GetValue(dlg)))
            Assert.Equal(25, intEnrollment)
        End Using
    End Sub

    <Fact>
    Public Sub ImportRoomAssignments_CancelledInTheScenarioDialog_ImportsNothing()
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) Nothing), frm As frmScenarioResolve = NewResolveForm(30)
            Dim blnShown As Boolean
            RunClosingDialog(frm, "ImportRoomAssignments", GetType(frmScenarioImport), Sub(dlg) blnShown = True)
            Assert.True(blnShown)
            SyncLock host.Requests
                Assert.DoesNotContain(host.Requests, Function(r) r.Contains("ImportRoomAssignments") OrElse r.Contains("ResolveRoom"))
            End SyncLock
        End Using
    End Sub

End Class
