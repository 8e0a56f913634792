' Lists rate schedules in a browse grid built on BrowseForm and opens the pricing, copy and edit
' forms for the selected row. SetObjects hands the base a RateSchedule object and the list type,
' and the overrides below supply its list and report data. Pricing opens as a non-modal MDI child,
' while copying runs as a modal dialog that reloads the list when it succeeds.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmRateScheduleBrowse
    Inherits BrowseForm

#Region "Private Member Variables"

#End Region

    Private Sub btnPricing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPricing.Click
        Try
            ' With no row selected the handler returns and opens nothing.
            If Not ItemSelected() Then
                Return
            End If
            Dim r As DataGridViewRow = dgvBrowse.RowSelected
            ' The value in the cell at index ColumnsVisible is converted to Integer and used as
            ' the schedule key; a value that cannot be converted throws and reaches ErrorHandler.
            Dim frmPricing As New frmEditPricing(frmEditPricing.PricingType.RateSchedule, CType(r.Cells(dgvBrowse.ColumnsVisible).Value, Integer))
            ' Giving the form the browse form's MDI parent makes it a sibling child window.
            frmPricing.MdiParent = Me.MdiParent
            frmPricing.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyRateSchedule()
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New RateSchedule
        Project = BrowseProject.TELLERA
        ListType = "Rate Schedules"
        HideViewOptions = True
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return List.RateSchedules(False)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return ReportData.RateSchedules()
    End Function

    Private Sub CopyRateSchedule()
        Try
            If Not ItemSelected() Then
                Exit Try
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim r As DataGridViewRow = dgvBrowse.RowSelected
            Dim f As New frmRateScheduleCopy(CType(r.Cells(dgvBrowse.ColumnsVisible).Value, Integer))
            ' Only an OK result reloads the grid, so a cancelled copy leaves it as it was; the
            ' dialog is disposed explicitly because ShowDialog does not dispose it on close.
            If f.ShowDialog(MdiParent) = DialogResult.OK Then FillList()
            f.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restoring the cursor here also covers the early Exit Try and any error.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub NewItem()
        TELLERAObject = New RateSchedule
        OpenItem(New frmRateScheduleEdit(CType(TELLERAObject, RateSchedule)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A fresh RateSchedule is set before MyBase.EditItem runs, so the edit form receives a new
        ' object rather than the previous item's.
        TELLERAObject = New RateSchedule
        If MyBase.EditItem() Then
            OpenItem(New frmRateScheduleEdit(CType(TELLERAObject, RateSchedule)))
        End If
        Return Nothing
    End Function

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' Both buttons are moved only when btnCopy exists, so this is skipped if it runs before
        ' the controls are created.
        If btnCopy IsNot Nothing Then
            btnCopy.Left = btnNew.Left
            btnPricing.Left = btnNew.Left
        End If
    End Sub
End Class
