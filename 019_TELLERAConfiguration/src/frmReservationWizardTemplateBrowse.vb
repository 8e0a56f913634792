' Lists reservation wizard templates filtered by the active and inactive checkboxes, builds report
' data with the same filters, and opens the edit form with a ReservationWizardTemplate for new or
' existing items.
Imports TELLERA.Common.BaseObjects

Public Class frmReservationWizardTemplateBrowse : Inherits BrowseForm
#Region " Generated Code "

    'This call is required by the Windows Form Designer.
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        ' The base form works with this fresh instance, the configuration project and this list
        ' caption.
        TELLERAObject = New ReservationWizardTemplate
        Project = BrowseProject.Configuration
        ListType = "Reservation Wizard Templates"
    End Sub
    Protected Overrides Function GetListData() As DataView
        Return TELLERA.Common.List.ReservationWizardTemplates(False, chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Function GetReportData() As DataView
        ' CType throws InvalidCastException unless Report is an rptReservationWizardTemplates;
        ' features and UDFs are attached before the main rows are returned.
        CType(Report, rptReservationWizardTemplates).Features = TELLERA.Common.ReportData.ReservationWizardTemplateFeatures(chkActive.Checked, chkInactive.Checked)
        CType(Report, rptReservationWizardTemplates).UDFs = TELLERA.Common.ReportData.ReservationWizardTemplateUDFs(chkActive.Checked, chkInactive.Checked)
        Return TELLERA.Common.ReportData.ReservationWizardTemplates(chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Function EditItem() As Boolean
        ' A fresh instance is set first so the base EditItem can fill it; the editor opens only
        ' when that call returns True.
        TELLERAObject = New ReservationWizardTemplate
        If MyBase.EditItem Then OpenItem(New frmReservationWizardTemplateEdit(CType(TELLERAObject, ReservationWizardTemplate)))
    End Function
    Protected Overrides Sub NewItem()
        ' Unlike EditItem, the blank instance goes straight to the editor without consulting the
        ' base class.
        TELLERAObject = New ReservationWizardTemplate
        OpenItem(New frmReservationWizardTemplateEdit(CType(TELLERAObject, ReservationWizardTemplate)))
    End Sub

End Class
