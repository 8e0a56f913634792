' Category browse screen built on a base browse form whose overrides supply the bound Category
' object, the grid data and the new, edit, delete and print actions. New, edit and delete each
' start from a fresh Category, work on the ID taken from the selected grid row and then refill the
' list. Changes to equipment, expense item or travel type categories also make the MDI parent
' reset its categories. Print opens a context menu whose items each build a report and pass it to
' PrintReport, which picks the data source and runs it.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmCategoryBrowse

    ''' <summary>
    ''' The Buildings menu caption is replaced after InitializeComponent so the plural building
    ''' title from settings overrides the designer text.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mnuBuildings.Text = TELLERASettings.BuildingTitlePlural
    End Sub

    Private intEditTop As Integer
    Private intPrintTop As Integer

    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rpt As New rptCategories
        PrintReport(rpt, "List")
    End Sub

    Private Sub mnuBuildings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBuildings.Click
        Dim rpt As New rptCategoryBuildings
        PrintReport(rpt, "Buildings")
    End Sub

    Private Sub mnuWebSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebSettings.Click
        Dim rpt As New rptCategoryWebSettings
        PrintReport(rpt, "Web Settings")
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        MyBase.TELLERAObject = New Category
        MyBase.Project = BrowseProject.Category
        MyBase.ListType = "Categories"

        ' Each extra report menu is shown only when the matching license key is present.
        mnuBuildings.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Buildings)
        mnuWebSettings.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebSettings)
    End Sub

    Protected Overrides Sub NewItem()
        MyBase.TELLERAObject = New Category
        OpenCategory()
    End Sub

    Protected Overrides Function EditItem() As Boolean
        Try
            ' Returns False without opening anything when no row is selected.
            If Not ItemSelected() Then Return False

            MyBase.TELLERAObject = New Category
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            ' The record ID is read from the cell indexed by dgvBrowse.ColumnsVisible, and Load
            ' fills the fresh Category from it.
            MyBase.TELLERAObject.Load(CInt(row.Cells(dgvBrowse.ColumnsVisible).Value))
            OpenCategory()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Sub Print()
        Try
            ' The menu's top-left corner is placed at the button's bottom-left corner, e.g. Top 10
            ' and Height 25 give y = 35.
            Me.ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        ' Rows are filtered by the active and inactive checkboxes.
        Return TELLERA.Common.List.Categories(False, False, chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub DeleteItems()
        Try
            ' The cursor is set before the selection check so that Finally restores it on the
            ' early exit too.
            Cursor = Cursors.WaitCursor
            If Not ItemSelected() Then Exit Sub

            MyBase.TELLERAObject = New Category
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            If TELLERAObject.Delete(CInt(row.Cells(dgvBrowse.ColumnsVisible).Value)) Then
                ' The category type comes from cell 5 of the row. The MdiParent cast to BaseForm
                ' must succeed, or the exception goes to ErrorHandler.
                Select Case GetCategoryType(CStr(row.Cells(5).Value))
                    Case TELLERA.Common.Constants.CategoryType.Equipment, _
                        TELLERA.Common.Constants.CategoryType.ExpenseItems, _
                        TELLERA.Common.Constants.CategoryType.TravelTypes
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).ResetCategories()
                End Select
                ' The list is refilled only when Delete reports success.
                FillList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub OpenCategory()
        Try
            Cursor = Cursors.WaitCursor

            ' The edit form gets the same TELLERAObject, so its ID is read after the dialog closes
            ' and used to reselect that row once the list is refilled.
            Dim frmEdit As New frmCategoryEdit(TELLERAObject)

            ' A cancelled dialog leaves the list and the categories as they were.
            If frmEdit.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim id As Integer = TELLERAObject.ID
                ' Categories are reset only when the edit form reports changed data, and only for
                ' the three types listed below.
                If frmEdit.DataChanged Then
                    Select Case GetCategoryType(CType(TELLERAObject, Category).ResourceCategoryTypeCode)
                        Case TELLERA.Common.Constants.CategoryType.Equipment, _
                             TELLERA.Common.Constants.CategoryType.ExpenseItems, _
                             TELLERA.Common.Constants.CategoryType.TravelTypes
                            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).ResetCategories()
                    End Select
                End If
                FillList()
                dgvBrowse.SelectItem(id)
            End If

            ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
            frmEdit.Dispose()
            frmEdit = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
     ByVal strType As String)

        Try
            Cursor = Cursors.WaitCursor
            MyBase.Report = rpt
            ' An unmatched strType leaves ReportDataSource as it was but still runs the report.
            Select Case strType
                Case "List"
                    ' Table 0, sorted by Description, drives the report, and table 1, sorted by
                    ' CategoryID then Description, goes to the Calculations property. The cast
                    ' needs rpt to be rptCategories, which mnuList_Click supplies.
                    Dim ds As DataSet = ReportData.Categories(chkActive.Checked, chkInactive.Checked)
                    Dim dv As New DataView
                    Dim dvCalc As New DataView
                    dv.Table = ds.Tables(0)
                    dvCalc.Table = ds.Tables(1)
                    dv.Sort = "Description"
                    dvCalc.Sort = "CategoryID, Description"
                    MyBase.ReportDataSource = dv
                    CType(MyBase.Report, rptCategories).Calculations = dvCalc
                Case "Buildings"
                    MyBase.ReportDataSource = ReportData.CategoryBuildings( _
                        chkActive.Checked, chkInactive.Checked)
                Case "Web Settings"
                    MyBase.ReportDataSource = ReportData.CategoryWebSettings( _
                        chkActive.Checked, chkInactive.Checked)
            End Select
            MyBase.RunReport()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

End Class
