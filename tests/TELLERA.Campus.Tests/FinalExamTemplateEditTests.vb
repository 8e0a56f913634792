Imports TELLERA.Campus

''' <summary>
''' Editing several day patterns of a final exam schedule template at once: the exam dialog opens
''' with the values the selected rows share. The form is built but not shown, its grid bound to rows
''' made here; a timer on the test's thread reads the dialog and closes it.
''' </summary>
Public Class FinalExamTemplateEditTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub EditDays_OnRowsWithDifferentExamWeeks_OpensTheDialogOnTheFirstWeek()
        Dim tbl As New DataTable("Data")
        For Each strColumn As String In {"Start Time", "End Time", "Final Exam Start", "Final Exam End"}
            tbl.Columns.Add(strColumn, GetType(Date))
        Next
        tbl.Columns.Add("FinalExamDayOfWeek", GetType(Integer))
        For Each strColumn As String In {"SecondWeek", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
            tbl.Columns.Add(strColumn, GetType(Boolean))
        Next
        For Each strStart As String In {"9:00", "10:00"}
            tbl.Rows.Add(CDate("1/1/1900 " & strStart), CDate("1/1/1900 " & strStart).AddMinutes(50), #1/1/1900 8:00:00 AM#, #1/1/1900 10:00:00 AM#, 2, False, False, True, False, True, False, True, False)
        Next

        Using watcher As New MessageWatcher(), frm As New frmFinalExamScheduleTemplateEdit(Nothing)
            frm.BindingContext = New BindingContext()
            Dim dgv As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvDays")
            dgv.DataSource = New DataView(tbl)
            dgv.SelectAll()
            ' The last selected row the form reads is in the second week, the other in the first.
            CType(dgv.SelectedRows(dgv.SelectedRows.Count - 1).DataBoundItem, DataRowView)("SecondWeek") = True

            Dim blnSecondWeek As Boolean = True
            FormReflection.RunClosingDialog(frm, "EditDays", GetType(frmFinalExamScheduleTemplateDay), Sub(dlg) blnSecondWeek = FormReflection.Find(Of RadioButton)(dlg, "rdoSecond").Checked)

            Assert.False(blnSecondWeek)
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
