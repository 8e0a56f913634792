' Browse list of setup types for the configuration area, built like the sales category browse. The
' base form is bound to a SetupType object, and the list and report are filtered by the Active and
' Inactive check boxes. Editing and adding both open frmSetupTypeEdit on the current
' TELLERAObject.
Imports TELLERA.Common.BaseObjects

Public Class frmSetupTypeBrowse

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
        MyBase.TELLERAObject = New SetupType
        MyBase.Project = BrowseForm.BrowseProject.Configuration
        ' Unlike the sales category list, this heading is a fixed string and does not come from
        ' the settings.
        MyBase.ListType = "Setup Types"
    End Sub

#End Region

#Region "   Implementation"

    Protected Overrides Function GetListData() As DataView

        ' Only the last two arguments follow the user, as the Active and Inactive filters.
        Return Common.List.SetupTypes(False, False, False, chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function GetReportData() As DataView

        Return Common.ReportData.SetupTypes(chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function EditItem() As Boolean

        ' TELLERAObject is reset to a new SetupType before the base EditItem, and the edit form
        ' opens only when that call returns True.
        MyBase.TELLERAObject = New SetupType

        If MyBase.EditItem Then

            OpenItem(New frmSetupTypeEdit(MyBase.TELLERAObject))


        End If
    End Function
    Protected Overrides Sub NewItem()
        MyBase.TELLERAObject = New SetupType

        OpenItem(New frmSetupTypeEdit(MyBase.TELLERAObject))

    End Sub

#End Region


End Class
