' Lists reservation sources in the shared browse form, filtered by the Active and Inactive check
' boxes, and opens frmReservationSourceEdit on the ReservationSource held in TELLERAObject for new
' or selected items.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common

Public Class frmReservationSourceBrowse
    Inherits Common.BaseObjects.BrowseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New ReservationSource
        Project = BrowseProject.Configuration
        ListType = "Reservation Sources"
    End Sub
    Protected Overrides Function GetListData() As DataView
        ' Both check box states pass straight through, so the on-screen list and the report data
        ' below apply the same filter.
        Return List.ReservationSources(False, chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Function GetReportData() As DataView
        Return ReportData.ReservationSources(chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Sub NewItem()
        TELLERAObject = New ReservationSource
        OpenItem(New frmReservationSourceEdit(CType(TELLERAObject, ReservationSource)))
    End Sub
    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New ReservationSource
        ' The edit form opens only when MyBase.EditItem returns True, and it receives whatever
        ' TELLERAObject holds after that call.
        If MyBase.EditItem Then
            OpenItem(New frmReservationSourceEdit(CType(TELLERAObject, ReservationSource)))
        End If
    End Function

End Class
