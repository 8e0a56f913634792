' Browse list of automated report deliveries in the configuration project. It supplies the list
' data, the column layout and the print title to the base browse form, and opens
' frmAutomatedReportEdit for new, edited and copied reports. A copy loads the selected report,
' then clears its identity and audit fields before the edit form opens.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmAutomatedReportBrowse

#Region "Public Sub New"
	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub
#End Region

#Region "Overrides"
#Region "Protected Functions"
	Protected Overrides Function EditItem() As Boolean
		Me.TELLERAObject = New AutomatedReport
		' The base EditItem is expected to load the selected row into the fresh object. The edit
		' form opens only when that succeeds.
		If MyBase.EditItem() Then
			OpenItem(New frmAutomatedReportEdit(Me.TELLERAObject))
			Return True
		End If
		Return False
	End Function
#End Region

#Region "Protected Subs"
	Protected Overrides Sub NewItem()
		Me.TELLERAObject = New AutomatedReport
		OpenItem(New frmAutomatedReportEdit(Me.TELLERAObject))
	End Sub

	Protected Overrides Sub SetObjects()
		MyBase.SetObjects()

		Me.TELLERAObject = New AutomatedReport
		Me.Project = Common.BaseObjects.BrowseForm.BrowseProject.Configuration
		Me.ListType = "Automated Report Delivery"

		With dgvBrowse
			' Seven columns are shown. Column 5 uses the user's time format and column 6 the
			' user's short date format.
			.ColumnsVisible = 7

			.TimeColumns.Add(5)
			.TimeFormat = TELLERAUser.FormatTime
			.DateColumns.Add(6)
			.DateFormat = TELLERAUser.FormatDateShort
		End With

	End Sub

	Protected Overrides Function GetListData() As DataView
		' The Active and Inactive checkboxes decide which reports are listed, and the list is also
		' scoped by the user's ID and type.
		Return Common.List.AutomatedReports(chkActive.Checked, chkInactive.Checked, TELLERAUser.ID, TELLERAUser.Type)
	End Function

	Protected Overrides Sub Print()
		MyBase.PrintList("Automated Reports", Me.dgvBrowse)
	End Sub

	Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
		CopyAutomatedReport()
	End Sub

	Private Sub CopyAutomatedReport()
		Try
			Me.Cursor = Cursors.WaitCursor

			' Exit Sub inside Try still runs Finally, so the cursor is restored when nothing is
			' selected.
			If Not ItemSelected() Then Exit Sub
			Me.TELLERAObject = New AutomatedReport
			If MyBase.EditItem() Then
				DirectCast(Me.TELLERAObject, AutomatedReport).Description = "Copy of " & DirectCast(Me.TELLERAObject, AutomatedReport).Description
				' The ID, last run and audit fields are cleared so the copy carries none of the
				' source report's identity or history.
				Me.TELLERAObject.ID = 0
				DirectCast(Me.TELLERAObject, AutomatedReport).LastExecution = Nothing
				DirectCast(Me.TELLERAObject, AutomatedReport).DateAdded = Nothing
				DirectCast(Me.TELLERAObject, AutomatedReport).AddedBy = Nothing
				DirectCast(Me.TELLERAObject, AutomatedReport).DateChanged = Nothing
				DirectCast(Me.TELLERAObject, AutomatedReport).ChangedBy = Nothing
				OpenItem(New frmAutomatedReportEdit(Me.TELLERAObject))
			End If
		Catch eX As Exception
			ErrorHandler(eX)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

#End Region
#End Region

End Class
