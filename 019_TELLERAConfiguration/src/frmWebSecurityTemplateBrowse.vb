' Lists the everyday-user web security templates and lets the user create, edit, copy, print and
' assign them, filling in the base browse form's hooks with template-specific behaviour. Row
' selection and the row count decide which buttons are enabled. New and Copy are blocked once a
' count of stored templates reaches a configured limit. Printing opens a context menu whose items
' choose a report and its data source before running it. Assigning opens a dialog for the selected
' template and then rechecks the web user limit.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.ReportData
Public Class frmWebSecurityTemplateBrowse

#Region "Private Variables"
    Private intEditTop As Integer
    Private intPrintTop As Integer
#End Region

#Region "Designer Control Events"
    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
		Try
			' With no row selected, Delete follows only whether the grid has any rows.
			If dgvBrowse.RowSelected Is Nothing Then
				btnDelete.Enabled = (dgvBrowse.Rows.Count > 0)
			Else
				' Column 1 holds the template ID. Delete is allowed only for positive IDs, and
				' Assign is blocked only for -1. For example, ID -1 disables both, while ID 0
				' disables Delete but leaves Assign enabled.
				btnDelete.Enabled = dgvBrowse.RowSelected.Cells(1).Value > 0
				btnAssign.Enabled = (dgvBrowse.RowSelected.Cells(1).Value <> -1)
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
    End Sub

    Private Sub btnAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        AssignWebUsers()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyWebTemplate()
    End Sub

    Private Sub mnuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuList.Click
		PrintReport(New rptWebSecurityTemplates, "List")
    End Sub

    Private Sub mnuRoles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRoles.Click
		PrintReport(New rptWebSecurityTemplatesRoles, "Roles")
    End Sub
#End Region

#Region "Standard Browse Form Overrides"
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New WebSecurityTemplate
		Project = BrowseProject.None
        ListType = "Everyday User Security Templates"
        HideViewOptions = True
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The second argument is True only when a positive web user limit is configured.
        Return List.WebSecurityTemplates(True, TELLERASettings.WebUserLimit > 0)
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New WebSecurityTemplate
        OpenItem(New frmWebSecurityTemplateEdit(CType(TELLERAObject, WebSecurityTemplate)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A fresh template is assigned before the base EditItem runs, so the edit form is built
        ' from whatever TELLERAObject holds after that call.
        TELLERAObject = New WebSecurityTemplate
        If MyBase.EditItem Then
            OpenItem(New frmWebSecurityTemplateEdit(CType(TELLERAObject, WebSecurityTemplate)))
        End If
    End Function

    Protected Overrides Sub EnableButtons()
        ' The guard covers calls made before these controls exist.
        If btnCopy Is Nothing OrElse dgvBrowse Is Nothing Then Exit Sub
        btnEdit.Enabled = (dgvBrowse.Rows.Count > 0)
        btnDelete.Enabled = (dgvBrowse.Rows.Count > 0)
        btnPrint.Enabled = (dgvBrowse.Rows.Count > 0)
        btnAssign.Enabled = (dgvBrowse.Rows.Count > 0)
        btnNew.Enabled = Not WebTemplateLimitExceeded()
        ' Copy creates a new template, so it needs New to be allowed as well as a row to copy
        ' from.
        btnCopy.Enabled = btnNew.Enabled AndAlso (dgvBrowse.Rows.Count > 0)
    End Sub

    Protected Overrides Sub Print()
        ' The print menu opens directly below the Print button instead of printing immediately.
        ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)
        Try
            Report = rpt

            ' Any other type string leaves ReportDataSource as it was, while Report has already
            ' been replaced.
            Select Case strType
                Case "List"
                    ReportDataSource = ReportData.WebSecurityTemplates
                Case "Roles"
                    ReportDataSource = ReportData.WebSecurityTemplatesRoles
            End Select
			RunReport()
		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			' The cursor is reset even when the report fails.
			Cursor = Cursors.Default
		End Try
	End Sub

    Private Sub AssignWebUsers()
        Try
            If Not ItemSelected() Then Exit Sub
            ' The dialog receives the template ID from column 1 and its description from column 0.
            Dim frm As New frmWebTemplateAssignUsers(CType(dgvBrowse.RowSelected.Cells(1).Value, Integer), CType(dgvBrowse.RowSelected.Cells(0).Value, String))
            frm.ShowDialog(MdiParent)
            frm.Dispose()
            ' After the dialog closes, Assign stays enabled only while the web user limit is not
            ' exceeded.
            CheckWebUserLimit()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub CheckWebUserLimit()
        Try
            btnAssign.Enabled = Not WebUserLimitExceeded()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub CopyWebTemplate()
        Try
            If Not ItemSelected() Then Exit Sub
            Dim WebSecurityTemplate As New WebSecurityTemplate
            With dgvBrowse.RowSelected
                ' The ID is read from the cell at index ColumnsVisible, not from column 1 as
                ' elsewhere in this form.
                WebSecurityTemplate.Load(CType(.Cells(dgvBrowse.ColumnsVisible).Value, Integer))
            End With
            ' Only the description, roles, tooltip fields and three permission flags are carried
            ' over, and Copy is set to True. Every other property is left as a new template has
            ' it.
            TELLERAObject = New WebSecurityTemplate
            With CType(TELLERAObject, WebSecurityTemplate)
                .Description = "Copy of " & WebSecurityTemplate.Description
                .Roles = WebSecurityTemplate.Roles
                .ToolTipFields = WebSecurityTemplate.ToolTipFields
                .AllowAddContacts = WebSecurityTemplate.AllowAddContacts
                .AllowAddGroups = WebSecurityTemplate.AllowAddGroups
                .AllowSetDefaultContact = WebSecurityTemplate.AllowSetDefaultContact
                .Copy = True
            End With
            OpenItem(New frmWebSecurityTemplateEdit(CType(TELLERAObject, WebSecurityTemplate)))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        Try
            If btnCopy IsNot Nothing Then
                btnCopy.Left = btnNew.Left
                btnAssign.Left = btnNew.Left
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Function WebTemplateLimitExceeded() As Boolean
        Try
			' A limit of exactly 9999 skips the count and never blocks new templates.
			If TELLERASettings.WebProcessTemplateLimit = 9999 Then Return False

            Dim dataLayer As New DataAccessComponent
            Dim edrData As System.Data.DataTableReader
            Dim strSql As String
            Dim intTemplateCount As Integer

            ' Only positive IDs are counted, matching the IDs that can be deleted.
            strSql = "SELECT COUNT(TemplateID) AS TemplateCount FROM tblWebSecurityTemplate WHERE TemplateID > 0"

            edrData = dataLayer.ExecuteReader(strSql)
            ' If the query returns no row, the count stays 0.
            If edrData.Read Then
                intTemplateCount = edrData.Item("TemplateCount")
            End If
            edrData.Close()
            dataLayer.Dispose()
            edrData = Nothing

            ' For example, a limit of 5 with 5 stored templates returns True and disables New and
            ' Copy. If an exception is handled, the function returns False.
            Return (intTemplateCount >= TELLERASettings.WebProcessTemplateLimit)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

#End Region

End Class
