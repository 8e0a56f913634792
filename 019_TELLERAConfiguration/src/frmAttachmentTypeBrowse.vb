' Lists attachment types for browsing and reporting, filtered by the Active and Inactive check
' boxes, and opens frmAttachmentTypeEdit for new or existing items. SetObjects gives the base
' browse form an AttachmentType, the report project and a list caption. The list, report and edit
' overrides then supply the data and the editor that the base form asks for.
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects
Imports System.Data
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Public Class frmAttachmentTypeBrowse
    Inherits BrowseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New AttachmentType
        Project = BrowseForm.BrowseProject.ReportProject
        ListType = "Attachment Types"
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        Return List.AttachmentTypes(False, chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function GetReportData() As DataView
        Return ReportData.AttachmentTypes(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New AttachmentType

        ' The editor opens only when the base EditItem returns True, and it is bound to the
        ' AttachmentType placed in TELLERAObject just above.
        If MyBase.EditItem() = True Then
            OpenItem(New frmAttachmentTypeEdit(DirectCast(TELLERAObject, AttachmentType)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New AttachmentType
        OpenItem(New frmAttachmentTypeEdit(DirectCast(TELLERAObject, AttachmentType)))
    End Sub
End Class
