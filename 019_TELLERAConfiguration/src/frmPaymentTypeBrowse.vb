' Connects PaymentType to the generic browse base through overrides: SetObjects sets the object,
' project and plural title, and the list and report data are filtered by the active and inactive
' check boxes. New and edit both open frmPaymentTypeEdit on a fresh PaymentType.
Partial Public Class frmPaymentTypeBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New PaymentType()
        Project = BrowseProject.Configuration
        ListType = TELLERA.Common.Globals.Variables.TELLERASettings.PaymentTypeTitlePlural
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return TELLERA.Common.List.PaymentTypes(False, chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return TELLERA.Common.ReportData.PaymentTypes(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New PaymentType
        OpenItem(New frmPaymentTypeEdit(CType(TELLERAObject, PaymentType)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New PaymentType
        ' The editor opens only when the base EditItem returns True, and that result is passed
        ' back to the caller.
        Dim edited As Boolean = MyBase.EditItem()
        If edited Then OpenItem(New frmPaymentTypeEdit(CType(TELLERAObject, PaymentType)))
        Return edited
    End Function

End Class
