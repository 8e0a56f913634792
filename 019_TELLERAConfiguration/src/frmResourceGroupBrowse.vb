' Browse form for the resource groups belonging to one resource, built on a shared browse base
' form. SetObjects loads the parent resource through TELLERAParentID and keeps its description,
' which labels the list, the printed report and each edit form. Listing, printing and new items
' all use that same parent ID.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmResourceGroupBrowse

    ''' <summary>
    ''' Read by Print, EditItem and NewItem.
    ''' </summary>
    Private strResource As String

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()
        Me.TELLERAObject = New ResourceGroup
        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Configuration
        Dim resourceObject As New Resource
        ' TELLERAParentID must already hold the resource's ID here; its description feeds the
        ' title, report and edit forms.
        resourceObject.Load(Me.TELLERAParentID)
        strResource = resourceObject.Description
        ' For example, a resource described as "Printers" gives the list heading "Printers
        ' Selections".
        Me.ListType = strResource + " Selections"

    End Sub

    Protected Overrides Sub Print()
        Dim rptResourceGroup As rptResourceGroups
        Try
            Cursor = Cursors.WaitCursor
            Me.Report = TELLERA.Common.Globals.Functions.GetReport("Configuration", Me.ReportName)
            ' If the report named by ReportName is not an rptResourceGroups, this cast throws. The
            ' Catch reports the error and Finally restores the cursor.
            rptResourceGroup = CType(Me.Report, rptResourceGroups)
            rptResourceGroup.Resource = strResource
            Me.ReportDataSource = ReportData.ResourceGroups(Me.TELLERAParentID, True, False)
            Me.RunReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New ResourceGroup
        ' A fresh ResourceGroup is assigned first, and the edit form opens only when the base
        ' EditItem returns True.
        If MyBase.EditItem() Then
            Me.OpenItem(New frmResourceGroupEdit(CType(Me.TELLERAObject, ResourceGroup), strResource))
        End If
    End Function

    Protected Overrides Sub NewItem()
        Try
            Me.TELLERAObject = New ResourceGroup
            ' The new group is tied to the current parent resource before editing.
            CType(Me.TELLERAObject, ResourceGroup).ResourceID = Me.TELLERAParentID
            Me.OpenItem(New frmResourceGroupEdit(CType(Me.TELLERAObject, ResourceGroup), strResource))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overloads Overrides Function GetListData() As DataView
        ' The checkbox states become the active and inactive filters.
        Return List.ResourceGroups(Me.TELLERAParentID, chkActive.Checked, chkInactive.Checked)
    End Function

End Class
