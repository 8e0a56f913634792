''' <summary>
''' Lists calculations in a browse form by filling in the base browse form's overridable hooks.
''' SetObjects sets the object type, project and list type. The list and report data are filtered by
''' the Active and Inactive check boxes. New and Edit each open an edit form on a freshly created
''' Calculation. An extra button opens the calculation assignment form in the same MDI container.
''' </summary>
Public Class frmCalculationBrowse

#Region " Windows Form Designer generated code "

#End Region

#Region "Events"


    Private Sub btnAssignCalculations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignCalculations.Click
        AssignCalculations()
    End Sub

#End Region


#Region "Methods"

#Region " General Form Code "

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New Calculation
        Project = BrowseProject.Project
        ListType = "Calculations"
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return Common.List.Calculations(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return Common.ReportData.Calculations(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New Calculation
        OpenItem(New frmCalculationEdit(CType(TELLERAObject, Calculation)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New Calculation
        ' The edit form opens only when the base EditItem returns True; otherwise False goes back
        ' to the caller.
        If MyBase.EditItem() Then
            OpenItem(New frmCalculationEdit(CType(TELLERAObject, Calculation)))
            Return True
        End If
        Return False
    End Function

#End Region

#Region "Custom Code"

    Private Sub AssignCalculations()
        Try
            Dim frm As New frmCalculationAssign
            ' Using this form's MdiParent places the assignment form in the same container as a
            ' sibling child window.
            frm.MdiParent = MdiParent
            frm.Show()
            frm = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' The Nothing check skips alignment when the button has not been created.
        If btnAssignCalculations Is Nothing = False Then
            btnAssignCalculations.Left = btnNew.Left
        End If
    End Sub

#End Region

#End Region


End Class
