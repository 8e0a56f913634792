' Browse list of one category's services, with the category chosen by TELLERAParentID. SetObjects
' loads that category once and keeps its description in strCategory, which then titles the list,
' the printed report and each edit form. The active and inactive check boxes filter both the list
' data and the printed report. New and edited items open in frmCategoryServiceEdit.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.ReportData

Public Class frmCategoryServiceBrowse

#Region " Class Level Variables "

    Private strCategory As String

#End Region

#Region " Constructors and Destructors "

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Public Properties "

#End Region

#Region " Events "

#Region " Public Overrides "

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        TELLERAObject = New CategoryService
        Project = BrowseProject.Configuration
        Dim objCategory As New Category
        ' The base SetObjects has already run at this point, so TELLERAParentID is read only after
        ' it.
        objCategory.Load(MyBase.TELLERAParentID)
        strCategory = objCategory.Description
        ListType = strCategory & " Services"

    End Sub

#End Region

#Region " Private Methods "

#End Region

#End Region

#Region " Protected Overrides "

    Protected Overrides Sub Print()

        Try

            Cursor = Cursors.WaitCursor
            Report = GetReport("Configuration", Me.ReportName)
            CType(Report, rptCategoryServeTypes).Category = strCategory
            ' CLng converts the parent ID for the report data call, while GetListData passes it as
            ' it stands.
            ReportDataSource = CategoryServiceTypes(CLng(MyBase.TELLERAParentID), chkActive.Checked, chkInactive.Checked)

            'run report
            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New CategoryService

        ' The edit form opens only when the base EditItem returns True.
        If MyBase.EditItem() Then

            'open the edit form.
            OpenItem(New frmCategoryServiceEdit(CType(TELLERAObject, CategoryService), strCategory))

        End If

    End Function

    Protected Overrides Sub NewItem()

        Try

            TELLERAObject = New CategoryService

            'set defaults
            CType(TELLERAObject, CategoryService).CategoryID = MyBase.TELLERAParentID

            'open the edit form.
            OpenItem(New frmCategoryServiceEdit(CType(TELLERAObject, CategoryService), strCategory))

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Function GetListData() As DataView

        ' The check boxes pass straight through as the active and inactive flags, so the list
        ' matches what Print reports.
        Return TELLERA.Common.List.CategoryServices(MyBase.TELLERAParentID,
                                                False,
                                                chkActive.Checked,
                                                chkInactive.Checked)

    End Function

#End Region

End Class
