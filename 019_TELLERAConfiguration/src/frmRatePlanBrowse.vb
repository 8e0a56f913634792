Public Class frmRatePlanBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

    End Sub
#Region "Base Class Methods"
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New RatePlan() 'Set object to be viewed
        Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Configuration 'Project allows you to select the proper browse access level on a per-project basis
        ListType = "Pricing Plans" 'Used for browse title and browse settings reference
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return TELLERA.Common.List.RatePlans(False, chkActive.Checked, chkInactive.Checked) 'Encapsulates the true browse method to be called
    End Function

    Protected Overrides Function GetReportData() As DataView
        ' The report uses the same active and inactive check boxes as the list, so a printout
        ' shows the plans the list is showing.
        Return TELLERA.Common.ReportData.RatePlans(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub NewItem()
        ' Each new item gets its own fresh RatePlan, which is handed to the edit form.
        TELLERAObject = New RatePlan
        OpenItem(New TELLERA.Configuration.frmRatePlanEdit(CType(TELLERAObject, RatePlan)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New RatePlan
        ' The edit form opens only when the base EditItem returns True.
        If MyBase.EditItem Then
            OpenItem(New TELLERA.Configuration.frmRatePlanEdit(CType(TELLERAObject, RatePlan)))
        End If
    End Function
#End Region

End Class
