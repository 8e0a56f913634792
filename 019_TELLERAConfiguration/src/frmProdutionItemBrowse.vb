' Lists the production items of one category, whose ID is TELLERAParentID, in a browse grid that
' can be narrowed by production area and by a description search, and prints, creates and edits
' those items. Filtering happens in two layers. GetListData puts the area condition on a freshly
' loaded DataView and stores the result in strFilter. FillList then calls SetFilter, which
' rebuilds the grid's RowFilter from strFilter plus the search text. SetObjects must run first,
' because it sets the item type, the category name and the area list. Areas are edited in a
' separate form, and the area list is reloaded each time this form is activated again.
Imports TELLERA.Common.ReportData
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data

Public Class frmProdutionItemBrowse
    Inherits BrowseForm

#Region " Private Needs "

    ''' <summary>
    ''' Category description, loaded in SetObjects and reused in the list title, grid header, report
    ''' and edit forms.
    ''' </summary>
    Private strCategory As String
    ''' <summary>
    ''' Row filter as GetListData left it, without the search term. SetFilter starts from it on
    ''' every keystroke, so a new search replaces the old one instead of stacking on it.
    ''' </summary>
    Private strFilter As String

#End Region
#Region " Form Controls "

    Private Sub btnProductionAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductionAreas.Click
        DefineProductionAreas()
    End Sub

    Private Sub frmProdutionItemBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The first activation comes right after SetObjects has already loaded the areas, so it
        ' only sets the flag. Later activations, such as returning from the area browse, reload
        ' the list so added or removed areas appear.
        Static bolFormActivated As Boolean
        Try
            If bolFormActivated = True Then
                SetProductionAreas()
            Else
                bolFormActivated = True
            End If

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub cboProductionArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductionArea.SelectionChangeCommitted, _
                                                                                                                      cboProductionArea.SelectedValueValidated

        FillList()

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub

#End Region

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New ProductionItem()
        Project = BrowseProject.Configuration
        Dim objCategory As New Category()
        ' The category is loaded from TELLERAParentID, so the parent ID must be set before
        ' SetObjects runs.
        objCategory.Load(TELLERAParentID)
        strCategory = objCategory.Description

        ListType = "Production Items (" & strCategory & ")"
        SetProductionAreas()

    End Sub

#Region " Print Handling "
    Protected Overrides Sub Print()
        Try
            Cursor = Cursors.WaitCursor

            Report = GetReport("Configuration", ReportName)
            CType(Report, rptProductionItems).Category = strCategory

            ' The grid's view is not reused here. A fresh view gets the same area and search
            ' conditions as the grid before it becomes the report source.
            Dim dvReportDataSource As DataView = ProductionItems(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
            Dim strFilter As String = dvReportDataSource.RowFilter
            'get current selection for production area and set it up in report
            If cboProductionArea.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboProductionArea.SelectedValue = -1
            End If
            ' -1 means no area filter. With area 5 selected and an empty base filter, the filter
            ' becomes "ProductionAreaID = 5".
            If cboProductionArea.SelectedValue <> -1 Then
                If strFilter = String.Empty Then
                    strFilter = "ProductionAreaID = " & cboProductionArea.SelectedValue
                Else
                    strFilter = strFilter & " AND ProductionAreaID = " & cboProductionArea.SelectedValue
                End If
            End If
            If Me.txtSearch.Text <> String.Empty Then
                If strFilter = String.Empty Then
                    strFilter = LikeFilter("Description", Me.txtSearch.Text)
                Else
                    strFilter = strFilter & " AND " & LikeFilter("Description", Me.txtSearch.Text)
                End If
            End If
            dvReportDataSource.RowFilter = strFilter

            ReportDataSource = dvReportDataSource

            RunReport()
        Catch Ex As Exception
            ErrorHandler(Ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " New Item Code"
    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New ProductionItem(TELLERAParentID)
        ' The edit form opens with the category name only when the base EditItem returns True.
        If MyBase.EditItem Then
            OpenItem(New frmProductionItemEdit(TELLERAObject, strCategory))
        End If

    End Function

    Protected Overrides Sub NewItem()
        Try
            TELLERAObject = New ProductionItem(TELLERAParentID)
            If cboProductionArea.CheckValueSelected <> Common.Constants.EMSIDNothing Then
                ' Only positive IDs are copied, so the -1 "no area" value is never given to a new
                ' item.
                If cboProductionArea.SelectedValue > 0 Then
                    CType(TELLERAObject, ProductionItem).ProductionAreaID = cboProductionArea.SelectedValue
                End If
            End If
            OpenItem(New frmProductionItemEdit(TELLERAObject, strCategory))
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
#End Region

    Protected Overrides Function GetListData() As DataView
        Dim LookDataView As DataView
        LookDataView = TELLERA.Common.List.ProductionItems(TELLERAParentID, chkActive.Checked, chkInactive.Checked)

        ' A missing selection is set to -1 so the test below skips the area condition.
        If cboProductionArea.CheckValueSelected = Common.Constants.EMSIDNothing Then
            cboProductionArea.SelectedValue = -1
        End If
        If cboProductionArea.SelectedValue <> -1 Then
            If LookDataView.RowFilter = String.Empty Then
                LookDataView.RowFilter = "ProductionAreaID = " & cboProductionArea.SelectedValue
            Else
                ' The parentheses keep any OR in the returned filter from binding to the area
                ' condition, e.g. "(A OR B) AND ProductionAreaID = 5".
                LookDataView.RowFilter = "(" & LookDataView.RowFilter & ") AND ProductionAreaID = " & cboProductionArea.SelectedValue
            End If
        End If

        strFilter = LookDataView.RowFilter

        Return LookDataView


    End Function

#Region " Helper Routines "
    Private Sub SetProductionAreas()
        Try
            ' The current area is read before DataSource is replaced, so it can be selected again
            ' in the reloaded list.
            Dim selectedProductionAreaID As Integer = Common.Constants.EMSIDNothing
            If Not Me.cboProductionArea.DataSource Is Nothing Then
                If cboProductionArea.CheckValueSelected <> Common.Constants.EMSIDNothing Then
                    selectedProductionAreaID = cboProductionArea.SelectedValue
                End If
            End If

            Me.cboProductionArea.DataSource = TELLERA.Common.List.ProductionAreas(TELLERAParentID, True, True)

            If selectedProductionAreaID <> Common.Constants.EMSIDNothing Then
                cboProductionArea.SelectedValue = selectedProductionAreaID
                ' The remembered area is no longer in the list, so the selection is cleared and
                ' the grid is refilled without that area's filter.
                If cboProductionArea.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    cboProductionArea.SelectedValue = -1
                    FillList()
                End If
            End If

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try

    End Sub

    Private Sub DefineProductionAreas()
        Try
            Dim frmProductionAreaBrowse As New frmProdutionAreaBrowse()
            frmProductionAreaBrowse.TELLERAParentID = TELLERAParentID
            frmProductionAreaBrowse.ReportName = "rptProductionAreas"
            frmProductionAreaBrowse.MdiParent = Me.MdiParent
            ' Show is not modal, so area changes only reach this form through its Activated
            ' handler.
            frmProductionAreaBrowse.Show()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try

    End Sub

    Protected Overrides Sub FillList()
        Try
            MyBase.FillList()

            ' The base fill loads a new view, so the search text has to be applied to it again.
            SetFilter()

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        If Not Me.btnProductionAreas Is Nothing Then
            Me.btnProductionAreas.Left = mybase.btnNew.Left
        End If
    End Sub

    Private Sub SetFilter()
        Dim dv As DataView

        ' The grid's source is the DataView returned by GetListData. Its RowFilter is rewritten in
        ' place.
        dv = CType(mybase.dgvBrowse.DataSource, DataView)
        If Me.txtSearch.Text <> String.Empty Then
            If Me.strFilter = String.Empty Then
                ' Quotes are doubled and * splits the text into parts that must each appear. For
                ' example, O'Brien*box gives Description LIKE '%O''Brien%' AND ... LIKE '%box%'.
                dv.RowFilter = LikeFilter("Description", Me.txtSearch.Text)
            Else
                dv.RowFilter = "(" & Me.strFilter & ") AND " & LikeFilter("Description", Me.txtSearch.Text)
            End If
        Else
            ' An empty search restores the base filter, e.g. back to "ProductionAreaID = 5".
            dv.RowFilter = Me.strFilter
        End If
        ' The row count is read after RowFilter is set, so the header shows how many rows are
        ' visible after filtering.
        mybase.dgvBrowse.Columns(0).HeaderText = " Production Items (" & Me.strCategory & ") (" & mybase.dgvBrowse.Rows.Count & ")"

        If mybase.dgvBrowse.ColumnsSaved = False Then
            ' Auto-sizing runs only when ColumnsSaved is False, so saved column widths are left
            ' alone.
            mybase.dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If
        mybase.dgvBrowse.ClearSelection()
    End Sub
#End Region

End Class
