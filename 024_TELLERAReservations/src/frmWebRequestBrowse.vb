' Lists web requests in a browse grid filtered by a status combo and a building combo, and opens
' an edit form for new or selected requests. Before each new or edit, the shared TELLERAObject is
' replaced with a fresh WebRequest, and the edit form gets a reference back to this form through
' SetBrowseForm. The edit form can set RefreshList, and the list then reloads on the next
' Activated event. SetObjects moves Edit, Delete and Print up one slot and records those tops so
' AlignControls can apply them again after the base layout runs.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmWebRequestBrowse

#Region "Parameters"

    ''' <summary>
    ''' These hold the tops after the buttons have been moved up. They stay zero until SetObjects
    ''' runs, and AlignControls checks for that.
    ''' </summary>
    Private intEditTop As Integer
    Private intDeleteTop As Integer
    Private intPrintTop As Integer
    Private blnRefresh As Boolean
#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting True makes the next Activated event reload the list once and then clear the flag.
    ''' </summary>
    Public WriteOnly Property RefreshList() As Boolean
        Set(ByVal Value As Boolean)
            blnRefresh = Value
        End Set
    End Property

#End Region

#Region "Handles"


    ''' <summary>
    ''' Committed or validated choices in either combo, and the Refresh button, all reload the grid
    ''' through this one handler.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated, btnRefresh.Click, cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated
        FillList()
    End Sub

    Private Sub frmWebRequestBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If blnRefresh Then
            blnRefresh = False
            FillList()
        End If

    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged

        EnableButtons()

    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New WebRequest
        Project = BrowseProject.Requests
        ListType = "Web Requests"
        HideViewOptions = True
        dgvBrowse.DateFormat = Variables.TELLERAUser.FormatDateShort
        dgvBrowse.TimeFormat = Variables.TELLERAUser.FormatDateTimeShort

        'Set Status Combobox
        cboStatus.DataSource = LocalList.WebRequestStatuses(True)
        cboStatus.SelectedValue = Constants.WebRequestStatus.All

        'Set Building Combobox
        Dim dvEvents As DataView = List.Buildings(True, False)
        ' Appends a "(no preference)" row with ID 0 to the building table, so that table must have
        ' ID, Description and TimeZoneID columns.
        Dim drRow As DataRow = dvEvents.Table.NewRow()
        drRow("ID") = 0
        drRow("Description") = "(no preference)"
        drRow("TimeZoneID") = 0
        dvEvents.Table.Rows.Add(drRow)
        cboBuilding.DataSource = dvEvents
        cboBuilding.SelectedValue = -1

        'Move the Edit, Delete and Print Buttons up
        intEditTop = btnNew.Top
        intDeleteTop = btnEdit.Top
        intPrintTop = btnDelete.Top
        ' Each button takes the slot of the one above it. For example, Print moves to Delete's old
        ' top and Edit moves to New's, and the fields hold these new tops.
        btnPrint.Top = btnDelete.Top
        btnDelete.Top = btnEdit.Top
        btnEdit.Top = btnNew.Top
        Me.BringToFront()
    End Sub

    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        ' Edit stays disabled when more than one row is selected, even if the base enabled it.
        btnEdit.Enabled = btnEdit.Enabled AndAlso dgvBrowse.SelectedRows.Count <= 1

    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
    End Sub

    Protected Overrides Function GetReportData() As System.Data.DataView
        ' An unset status becomes -1 before it is cast to the status enum for the report.
        If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
            cboStatus.SelectedValue = -1
        End If
        Return ReportData.WebRequests(CType(cboStatus.SelectedValue, Constants.WebRequestStatus))

    End Function

    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New WebRequest

        ' The edit form opens only when the base EditItem returns True.
        If MyBase.EditItem() Then

            Dim frmNew As New frmWebRequestEdit(CType(TELLERAObject, WebRequest))
            frmNew.MdiParent = MdiParent
            frmNew.SetBrowseForm(Me)
            frmNew.Show()

        End If

    End Function

    Protected Overrides Sub NewItem()


        TELLERAObject = New WebRequest

        Dim frmNew As New frmWebRequestEdit(CType(TELLERAObject, WebRequest))
        frmNew.MdiParent = MdiParent
        frmNew.SetBrowseForm(Me)
        frmNew.Show()

    End Sub

    Protected Overrides Sub DeleteItems()
        Try
            Cursor = Cursors.WaitCursor

            ' Exiting here still runs Finally, so the cursor is reset.
            If Not ItemSelected() Then Exit Sub

            ' No is the default button, so pressing Enter does not delete.
            If MessageBox.Show("Is it OK to delete the Selected Web Requests?", "Verify Delete", _
               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
               = System.Windows.Forms.DialogResult.No Then Exit Sub

            For Each drSelect As DataGridViewRow In dgvBrowse.SelectedRows
                ' Reads each row's ID from the cell at index ColumnsVisible and deletes the rows
                ' one at a time. An exception stops the loop, so earlier rows stay deleted and the
                ' reload is skipped.
                CType(TELLERAObject, WebRequest).Delete(CInt(drSelect.Cells(dgvBrowse.ColumnsVisible).Value), True)
            Next

            FillList()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Function GetListData() As DataView

        If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
            cboStatus.SelectedValue = -1
        End If
        If cboBuilding.CheckValueSelected = Constants.EMSIDNothing Then
            cboBuilding.SelectedValue = -1
        End If

        ' Both combo values are passed to the list query as integers, with -1 when nothing is
        ' selected.
        Return List.WebRequests(CInt(cboStatus.SelectedValue), CInt(cboBuilding.SelectedValue))

    End Function
    Protected Overrides Sub AlignControls()

        MyBase.AlignControls()

        Try
            ' Skipped until SetObjects has recorded the tops, so the buttons are never moved to
            ' zero.
            If intEditTop <> 0 Then
                btnEdit.Top = intEditTop
                btnDelete.Top = intDeleteTop
                btnPrint.Top = intPrintTop
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
