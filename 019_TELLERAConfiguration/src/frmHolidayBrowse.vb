' Lists holidays ("Special Dates") for a chosen building as an MDI browse form built on the shared
' BrowseForm base. The building combo and the old-dates checkbox both feed GetListData, and each
' one refreshes the grid through FillList. Grid column 3 holds the holiday ID, which is used to
' load, delete or open a Holiday. The checkbox state is saved to the user on close and restored in
' SetObjects. The print button opens a context menu whose items route a report through
' PrintReport.
Imports TELLERA.Common.Globals

Public Class frmHolidayBrowse : Inherits TELLERA.Common.BaseObjects.BrowseForm

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.cboBuilding.DataSource = TELLERA.Common.List.Buildings(True, False, True, Variables.TELLERAUser.ID, False, True)
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.ValueMember = "ID"
        ' Starts with the -1 entry selected, which GetListData treats as no specific building.
        Me.cboBuilding.SelectedValue = -1

    End Sub

#Region "Control Event"

    ''' <summary>
    ''' Declared to handle the checkbox only. SetObjects attaches it to the combo's
    ''' SelectedValueChanged as well, so either control reloads the list.
    ''' </summary>
    Private Sub cboBuilding_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOld.CheckedChanged
        FillList()
    End Sub

    Private Sub btnBuildingHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildingHours.Click

        Dim frmBuildingHours As frmBuildingHoursBrowse
        Dim datRow As DataGridViewRow

        Try

            ' ItemSelected() returning False ends the click here, before any object is loaded.
            If Not ItemSelected() Then Return

            'Get selected Holiday object
            TELLERAObject = New Holiday
            datRow = dgvBrowse.RowSelected
            ' Cell 3 of the selected row holds the holiday ID used to load the full object.
            TELLERAObject.Load(CInt(datRow.Cells(3).Value))

            'Create Building Hours browse 
            frmBuildingHours = New frmBuildingHoursBrowse
            ' Opens building hours for the holiday's date as a non-modal child of the same MDI
            ' parent, labelled with the holiday's description.
            With frmBuildingHours
                .BuildingHoursDate = CType(TELLERAObject, Holiday).Date
                .Holiday = CType(TELLERAObject, Holiday).Description
                .MdiParent = MdiParent
                .Show()
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWizard.Click


        Dim frmHolidayWizard As frmHolidayWizard

        Try
            frmHolidayWizard = New frmHolidayWizard
            ' The list is reloaded only when the wizard closes with OK. The dialog is then
            ' disposed because ShowDialog does not dispose it.
            If frmHolidayWizard.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                FillList()
            End If
            frmHolidayWizard.Dispose()
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged

        Try
            ' Edit stays enabled for zero or one selected rows, and is disabled for a multi-row
            ' selection.
            btnEdit.Enabled = (dgvBrowse.SelectedRows.Count <= 1)
            ' Hours also needs DefineEditBuildingHours access, the same check SetObjects applies.
            btnBuildingHours.Enabled = (dgvBrowse.SelectedRows.Count <= 1) AndAlso Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[DefineEditBuildingHours])
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmHolidayBrowse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Persists the "show old dates" choice, which SetObjects reads back the next time the
            ' form opens.
            Variables.TELLERAUser.HolidayBrowseOld = chkOld.Checked
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Print Menu Event Handlers"

    Private Sub ImportFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFormatToolStripMenuItem.Click
        Dim rptImportFormat As New TELLERA.Common.BaseObjects.rptImportFormat
        rptImportFormat.FormatType = TELLERA.Common.Constants.ImportFormatType.Holidays
        PrintReport(rptImportFormat, "Import Format")
    End Sub

    Private Sub ListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click
        Dim rptHolidays As New rptHolidays
        PrintReport(rptHolidays, "List")
    End Sub

#End Region

#Region "Methods, Properies, Functions, Subs and Overrides"

    Protected Overrides Sub Print()
        ' Drops the print context menu just below the print button instead of printing directly.
        ctxPrint.Show(Me, New System.Drawing.Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        TELLERAObject = New Holiday
        Project = 0
        ListType = "Special Dates"

        Me.dgvBrowse.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
        Me.btnBuildingHours.Enabled = Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[DefineEditBuildingHours])
        ' Restores the saved checkbox state. The combo handler is attached only after the
        ' constructor has already set its initial value.
        Me.chkOld.Checked = Variables.TELLERAUser.HolidayBrowseOld
        AddHandler Me.cboBuilding.SelectedValueChanged, AddressOf cboBuilding_SelectedValueChanged

    End Sub

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()
        btnPrint.Enabled = True
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
    End Sub

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return Common.ReportData.Holidays(CInt(cboBuilding.SelectedValue), chkOld.Checked)
    End Function

    Protected Overrides Function GetListData() As DataView

        Dim dvw As DataView

        ' The second argument is False only while the -1 entry is selected.
        dvw = Common.List.Holidays(CInt(cboBuilding.SelectedValue), Not cboBuilding.SelectedValue = -1, Variables.TELLERAUser.ID)
        If chkOld.Checked = False Then
            ' Unless old dates are requested, rows dated before GetTodayOffSet() are filtered out.
            ' The date is quoted as a string inside the filter expression.
            dvw.RowFilter = "Date >= '" & Common.Functions.GetTodayOffSet() & "'"
        End If

        Return dvw

    End Function

    Protected Overrides Sub NewItem()

        Try
            TELLERAObject = New Holiday
            ' A new holiday gets a building only when the combo has a real value, so neither the
            ' "nothing" ID nor -1 is copied.
            If Not (cboBuilding.CheckValueSelected() = Common.Constants.EMSIDNothing) AndAlso (Not cboBuilding.SelectedValue = -1) Then
                CType(TELLERAObject, Holiday).BuildingID = CInt(cboBuilding.SelectedValue)
            End If
            OpenItem(New frmHolidayEdit(CType(TELLERAObject, Holiday)))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Function EditItem() As Boolean

        ' TELLERAObject must be a Holiday before the base call, because OpenItem casts it to
        ' Holiday.
        TELLERAObject = New Holiday
        If MyBase.EditItem() Then
            OpenItem(New frmHolidayEdit(CType(TELLERAObject, Holiday)))
        End If

    End Function

    Protected Overrides Sub DeleteItems()

        Dim datRow As DataGridViewRow

        Try

            ' The Finally block resets the cursor, so it is restored even on the early Exit Sub.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If Not ItemSelected() Then Exit Sub

            ' A single row is deleted without the confirmation prompt shown for several rows, and
            ' the list is refreshed only if Delete returns True.
            If dgvBrowse.SelectedRows.Count = 1 Then
                If New Holiday().Delete(CInt(dgvBrowse.RowSelected.Cells(3).Value)) Then
                    FillList()
                End If
            Else
                If MessageBox.Show("Is it OK to delete the selected Special Dates?", "Verify Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
                For Each datRow In dgvBrowse.SelectedRows
                    Dim tmpHoliday As New Holiday()
                    ' Each selected row is deleted through the two-argument Delete. The grid is
                    ' reloaded once after the loop, not once per row.
                    tmpHoliday.Delete(CInt(datRow.Cells(3).Value), True)
                Next
                FillList()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub FillList()

        MyBase.FillList()
        ' Column 2 is retitled with the configured building label after every reload. It is
        ' auto-sized only when no saved column layout exists.
        dgvBrowse.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
        If Not dgvBrowse.ColumnsSaved Then
            dgvBrowse.AutoResizeColumn(2, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

    End Sub

    Protected Overrides Sub AlignControls()

        MyBase.AlignControls()

        ' The check skips repositioning while btnWizard is still Nothing. Both buttons are then
        ' aligned under btnNew.
        If Not btnWizard Is Nothing Then
            btnWizard.Left = btnNew.Left
            btnBuildingHours.Left = btnNew.Left
        End If

    End Sub

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)

        Try
            Report = rpt
            ' strType chooses the data source. An unmatched value leaves ReportDataSource
            ' unchanged before RunReport.
            Select Case strType
                Case "List"
                    ReportDataSource = GetReportData()
                Case "Import Format"
                    ReportDataSource = Functions.ImportFormatData(Common.Constants.ImportFormatType.Holidays)
            End Select
            RunReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

#End Region

End Class
