Public Class frmGroupTypeBrowse
    Inherits Common.BaseObjects.BrowseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub NewItem()
        Try
            TELLERAObject = New GroupType()
            OpenItem(New frmGroupTypeEdit(CType(TELLERAObject, GroupType)))
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New GroupType()
        If MyBase.EditItem() Then
            ' The cast needs TELLERAObject to still hold a GroupType after MyBase.EditItem, which
            ' is why one is assigned first.
            OpenItem(New frmGroupTypeEdit(CType(TELLERAObject, GroupType)))
            Return True
        End If
        Return False
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return Common.ReportData.GroupTypes(Me.chkActive.Checked, Me.chkInactive.Checked)
    End Function

    Protected Overrides Function GetListData() As DataView
        ' Both flags are always False here; only the report follows the check boxes.
        Return Common.List.GroupTypes(False, False)
    End Function

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        ' Set after MyBase.SetObjects, so these values override any the base assigns.
        TELLERAObject = New GroupType()
        Project = BrowseProject.Encounters
        ' A GroupTitleSingular of "Team" gives "Team Types".
        ListType = Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Types"
        HideViewOptions = True
    End Sub

End Class
