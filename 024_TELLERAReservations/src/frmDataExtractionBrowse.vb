' Lists saved query definitions for data extraction by filling in the hooks that BrowseForm calls:
' setup, list and report data, new, edit, delete, button state and layout. Each action reads the
' selected grid row. Cell 3 is passed to Load, cell 4 to the BrowseFilter constructor, and cell 5
' is compared with the current user's ID as the owner. New, edit and copy put a BrowseFilter in
' the shared TELLERAObject field and open frmDataExtractionEdit on it. Run loads the filter and
' shows frmDataExtractionView as an MDI child. Non-admin users can edit, delete or copy only
' filters whose owner cell matches their ID.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Public Class frmDataExtractionBrowse
    Inherits BrowseForm


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#End Region

    Private Sub btnRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRun.Click
        RunDataExtraction()

    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyQueryBuilder()
    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            ' Admins skip this block, so their buttons keep the state set by EnableButtons.
            If Not Variables.TELLERAUser.Type = UserType.Admin Then
                If Not dgvBrowse.RowSelected Is Nothing Then
                    ' A non-admin can copy only a filter they own, for example when cell 5 equals
                    ' their user ID.
                    btnCopy.Enabled = (CInt(dgvBrowse.RowSelected.Cells(5).Value) = Variables.TELLERAUser.ID)
                    ' Run is also allowed on another user's filter when cell 7 is nonzero.
                    btnRun.Enabled = (CInt(dgvBrowse.RowSelected.Cells(5).Value) = Variables.TELLERAUser.ID OrElse dgvBrowse.RowSelected.Cells(7).Value <> 0)
                Else
                    ' With no row selected, both buttons are switched back on; the action methods
                    ' still check ItemSelected themselves.
                    btnRun.Enabled = True
                    btnCopy.Enabled = True
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        ' Gives the base form a fresh BrowseFilter, the project and the label for this list before
        ' it loads data.
        TELLERAObject = New BrowseFilter
        Project = BrowseProject.DataExtraction
        ListType = "Query Definitions"
    End Sub

    Protected Overrides Function EditItem() As Boolean
        Try
            If Not ItemSelected() Then
                Return False
            End If
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            ' The ownership check is bypassed for admins; anyone else who does not own the filter
            ' is stopped before anything is loaded.
            If CInt(row.Cells(5).Value) <> Variables.TELLERAUser.ID AndAlso Not Variables.TELLERAUser.Type = Constants.UserType.Admin Then

                MessageBox.Show("Filter is owned by another user.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The filter is built from cell 4 and then loaded by cell 3, the same order that
            ' CopyQueryBuilder and RunDataExtraction use.
            TELLERAObject = New BrowseFilter(row.Cells(4).Value)
            CType(TELLERAObject, BrowseFilter).Preview = True
            TELLERAObject.Load(row.Cells(3).Value)
            OpenItem(New frmDataExtractionEdit(CType(TELLERAObject, BrowseFilter)))
            ' The MDI parent's queries are reset after the editor is opened, as NewItem and
            ' DeleteItems also do.
            CType(MdiParent, BaseForm).ResetQueries()
            Return True
        Catch ex As Exception
            ' After an error the function ends without a Return, so it yields False, Visual
            ' Basic's default for Boolean.
            ErrorHandler(ex)
        End Try

    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return ReportData.DataExtractionFilters
    End Function

    Private Sub CopyQueryBuilder()

        Try
            If Not ItemSelected() Then Exit Sub
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            ' The source filter is loaded into a temporary object so TELLERAObject can be rebuilt
            ' as a separate new filter rather than reopening the stored one.
            Dim tmpFilter As New BrowseFilter(row.Cells(4).Value)
            tmpFilter.Load(row.Cells(3).Value)

            TELLERAObject = New BrowseFilter(tmpFilter.FilterType)
            CType(TELLERAObject, BrowseFilter).Preview = True
            ' The copy gets a prefixed description, so "Weekly arrivals" becomes "Copy of Weekly
            ' arrivals".
            CType(TELLERAObject, BrowseFilter).Description = "Copy of " & tmpFilter.Description
            CType(TELLERAObject, BrowseFilter).FilterType = tmpFilter.FilterType
            CType(TELLERAObject, BrowseFilter).DisplayInBrowser = tmpFilter.DisplayInBrowser
            CType(TELLERAObject, BrowseFilter).OpenInNavigator = tmpFilter.OpenInNavigator
            ' The copy is owned by the current user, whoever owned the source.
            CType(TELLERAObject, BrowseFilter).OwnerID = Variables.TELLERAUser.ID
            CType(TELLERAObject, BrowseFilter).DisplayFieldCount = tmpFilter.DisplayFieldCount
            CType(TELLERAObject, BrowseFilter).Fields = tmpFilter.Fields
            CType(TELLERAObject, BrowseFilter).Where = tmpFilter.Where
            CType(TELLERAObject, BrowseFilter).Having = tmpFilter.Having
            CType(TELLERAObject, BrowseFilter).UDFs = tmpFilter.UDFs
            CType(TELLERAObject, BrowseFilter).UDFCount = tmpFilter.UDFCount
            CType(TELLERAObject, BrowseFilter).OrFields = tmpFilter.OrFields
            CType(TELLERAObject, BrowseFilter).NumberOfRecords = tmpFilter.NumberOfRecords
            CType(TELLERAObject, BrowseFilter).ChartType = tmpFilter.ChartType
            CType(TELLERAObject, BrowseFilter).ChartTitle = tmpFilter.ChartTitle
            CType(TELLERAObject, BrowseFilter).ChartFooter = tmpFilter.ChartFooter
            CType(TELLERAObject, BrowseFilter).HorizontalAxisTitle = tmpFilter.HorizontalAxisTitle
            CType(TELLERAObject, BrowseFilter).VerticalAxisTitle = tmpFilter.VerticalAxisTitle
            CType(TELLERAObject, BrowseFilter).TopRecords = tmpFilter.TopRecords
            CType(TELLERAObject, BrowseFilter).ShowLegend = tmpFilter.ShowLegend
            CType(TELLERAObject, BrowseFilter).RemovePercentAdjustments = tmpFilter.RemovePercentAdjustments
            CType(TELLERAObject, BrowseFilter).MarkerStyle = tmpFilter.MarkerStyle
            CType(TELLERAObject, BrowseFilter).MarkerSize = tmpFilter.MarkerSize
            CType(TELLERAObject, BrowseFilter).LegendHeader = tmpFilter.LegendHeader
            CType(TELLERAObject, BrowseFilter).LegendFooter = tmpFilter.LegendFooter
            CType(TELLERAObject, BrowseFilter).LegendAlignment = tmpFilter.LegendAlignment
            OpenItem(New frmDataExtractionEdit(CType(TELLERAObject, BrowseFilter)))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub NewItem()
        Try
            TELLERAObject = New BrowseFilter
            CType(TELLERAObject, BrowseFilter).Preview = True
            OpenItem(New frmDataExtractionEdit(CType(TELLERAObject, BrowseFilter)))
            CType(MdiParent, BaseForm).ResetQueries()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub DeleteItems()
        Try
            ' The wait cursor is set before the checks; the Finally block restores it even on the
            ' Exit Sub paths.
            Me.Cursor = Cursors.WaitCursor
            If Not ItemSelected() Then Exit Sub
            ' Same ownership rule as EditItem: only admins may delete another user's filter.
            If Not Variables.TELLERAUser.Type = Constants.UserType.Admin AndAlso Not CInt(dgvBrowse.RowSelected.Cells(5).Value) = Variables.TELLERAUser.ID Then
                MessageBox.Show("Filter is owned by another user.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Calls the base delete overload with column 3, the same cell used as the Load key.
            DeleteItems(3)
            CType(MdiParent, BaseForm).ResetQueries()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The list depends on the current user and on which of the active and inactive checkboxes
        ' are ticked.
        Return List.Queries(Variables.TELLERAUser.ID, False, -9999, True, chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()
        ' Run is enabled whenever the grid has any rows; SelectionChanged may then narrow this for
        ' non-admin users.
        btnRun.Enabled = dgvBrowse.Rows.Count > 0
    End Sub

    Private Sub RunDataExtraction()
        Try
            If ItemSelected() Then
                Dim row As DataGridViewRow = dgvBrowse.RowSelected
                Cursor = Cursors.WaitCursor
                TELLERAObject = New BrowseFilter(row.Cells(4).Value)
                ' The user's combo room component preference is set before Load runs.
                CType(TELLERAObject, BrowseFilter).IncludeComboRoomComponents = Variables.TELLERAUser.QueryBuilderIncludeComboRoomComponents
                TELLERAObject.Load(row.Cells(3).Value)

                ' The viewer becomes a sibling MDI child under this form's parent rather than a
                ' child of this form.
                Dim frmAct As New frmDataExtractionView(CType(TELLERAObject, BrowseFilter))
                frmAct.MdiParent = MdiParent
                frmAct.Show()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' Alignment of btnRun and btnCopy is skipped while btnRun does not yet exist; when it
        ' does, both are lined up with btnNew.
        If Not btnRun Is Nothing Then
            btnRun.Left = btnNew.Left
            btnCopy.Left = btnNew.Left
        End If
    End Sub
End Class
