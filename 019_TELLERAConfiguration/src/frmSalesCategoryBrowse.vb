' Browse list of sales categories for the configuration area. SetObjects binds the base browse
' form to a SalesCategory object and titles the list with the plural term from the settings. Both
' the list and the report are filtered by the Active and Inactive check boxes. Editing and adding
' both open frmSalesCategoryEdit on whatever object TELLERAObject holds at that point.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmSalesCategoryBrowse

#Region "   Constructor"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        '  //--End--//
    End Sub


#End Region


#Region "   Initialization"

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        MyBase.TELLERAObject = New SalesCategory
        MyBase.Project = BrowseForm.BrowseProject.Configuration
        ' The heading follows the configurable plural term, so renaming that term in the settings
        ' renames this list.
        MyBase.ListType = Variables.TELLERASettings.SalesCategoryTitlePlural
    End Sub

#End Region

#Region "   Implementation"

    Protected Overrides Function GetListData() As DataView

        ' Only the checkbox states vary here, so the user can show active items, inactive items or
        ' both.
        Return Common.List.SalesCategories(False, chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function GetReportData() As DataView

        Return Common.ReportData.SalesCategories(chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function EditItem() As Boolean

        ' A fresh SalesCategory is put in place before the base EditItem runs. The edit form then
        ' receives whatever TELLERAObject holds after that call.
        MyBase.TELLERAObject = New SalesCategory

        If MyBase.EditItem Then

            OpenItem(New frmSalesCategoryEdit(CType(MyBase.TELLERAObject, SalesCategory)))


        End If
    End Function
    Protected Overrides Sub NewItem()
        MyBase.TELLERAObject = New SalesCategory

        OpenItem(New frmSalesCategoryEdit(CType(MyBase.TELLERAObject, SalesCategory)))

    End Sub

#End Region

End Class
