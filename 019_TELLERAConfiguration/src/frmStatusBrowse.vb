' Status browse form that overrides base hooks to set the object type, fetch list and report data
' filtered by the Active and Inactive check boxes, and open a status edit form.
Imports TELLERA.Common.BaseObjects

Public Class frmStatusBrowse

    Private intEditTop As Integer
    Private intPrintTop As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New Status
        Project = Common.BaseObjects.BrowseForm.BrowseProject.Configuration
        ListType = "Statuses"

    End Sub

    Protected Overrides Function GetListData() As DataView

        ' The check box states are read when this is called, so each list refresh uses their
        ' current values.
        Return TELLERA.Common.List.Statuses(False, chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function GetReportData() As DataView

        Return TELLERA.Common.ReportData.Statuses(chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New Status
        ' A new Status is passed to the base edit first, and the edit form opens only when the
        ' base returns True.
        If MyBase.EditItem = True Then
            OpenItem(New frmStatusEdit(TELLERAObject))
        End If

    End Function

    Protected Overrides Sub NewItem()

        TELLERAObject = New Status
        OpenItem(New frmStatusEdit(TELLERAObject))

    End Sub

End Class
