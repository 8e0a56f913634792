' Lists building hours for one date and applies hour changes to the selected buildings. The screen
' runs in one of two modes. If no date was passed in, the user can step through dates with the
' calendar and arrows. If BuildingHoursDate was set before SetObjects runs, the screen is fixed to
' that special date and the navigation is hidden. Each date change updates dteDate and then calls
' FillList, which loads rows for calDate through GetListData. NewItem and EditItem both open the
' change dialog, send the selected building IDs as XML to a stored procedure, and reload the list.
#Region " Imports "

#End Region

Public Class frmBuildingHoursBrowse

#Region " Variables "
	''' <summary>
	''' Holds the date last loaded. It stays at the default Date value (Nothing) unless a caller
	''' sets it, which is how SetObjects picks normal mode.
	''' </summary>
	Private dteDate As Date
	Private strHoliday As String
#End Region

#Region " Constructor "

#End Region

#Region " Methods "
	''' <summary>
	''' Setting this before the screen initialises switches it into fixed-date mode.
	''' </summary>
	Public WriteOnly Property BuildingHoursDate() As Date
		Set(ByVal Value As Date)
			dteDate = Value
		End Set
	End Property
	''' <summary>
	''' The holiday name appears after the long-format date in lblDate, and only in fixed-date mode.
	''' </summary>
	Public WriteOnly Property Holiday() As String
		Set(ByVal Value As String)
			strHoliday = Value
		End Set
	End Property
#End Region

#Region " Event Methods "
	Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
		Try
			' After moving the calendar one day, dteDate is updated to match so that
			' calDate_DateValidated sees no difference and does not reload again.
			calDate.DateSelected = calDate.DateSelected.AddDays(-1)
			dteDate = calDate.DateSelected
			FillList()
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	Private Sub btnForward_Click(sender As System.Object, e As System.EventArgs) Handles btnForward.Click
		Try
			calDate.DateSelected = calDate.DateSelected.AddDays(1)
			dteDate = calDate.DateSelected
			FillList()
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	Private Sub calDate_DateValidated() Handles calDate.DateValidated
		Try
			' Reloads only when the validated date differs from the one last loaded, which avoids
			' a repeat query for the same day.
			If dteDate <> calDate.DateSelected Then
				dteDate = calDate.DateSelected
				FillList()
			End If
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
	Private Sub btnSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectAll.Click
		dgvBrowse.SelectAll()
	End Sub
	Private Sub btnUnselectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnUnselectAll.Click
		dgvBrowse.ClearSelection()
	End Sub
	Private Sub btnWizard_Click(sender As Object, e As EventArgs) Handles btnWizard.Click
		Try
			Dim frmChild As New frmBuildingHoursWizard
			' The list refreshes only when the wizard returns OK. Cancelling leaves it as it was.
			If frmChild.ShowDialog = Windows.Forms.DialogResult.OK Then FillList()
			frmChild.Dispose()
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
#End Region

#Region " Screen Methods "
	Protected Overrides Sub SetObjects()
		MyBase.SetObjects()

		Project = BrowseProject.Configuration
		ListType = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Hours"

		HideViewOptions = True

		' With an unset date, today's offset date is used and navigation stays available.
		' Otherwise the arrows, calendar and wizard are hidden, so the date cannot change.
		If dteDate = Nothing Then
			calDate.DateSelected = Global.TELLERA.Common.Functions.GetTodayOffSet
			dteDate = calDate.DateSelected
		Else
			Me.Text = "Special Date " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Hours"
			calDate.DateSelected = dteDate
			btnBack.Visible = False
			calDate.Visible = False
			btnForward.Visible = False
			btnWizard.Visible = False
			lblDate.ForeColor = System.Drawing.SystemColors.Highlight
			lblDate.Text = Format(calDate.DateSelected, Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong) & " - " & strHoliday
		End If
	End Sub
	Protected Overrides Sub Print()
		Try
			' The wait cursor covers report loading, and Finally restores it even if opening the
			' report fails.
			MyBase.Cursor = Windows.Forms.Cursors.WaitCursor
			Dim frmChild As New BuildingHoursReport
			frmChild.ShowForm(MyBase.MdiParent)
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		Finally
			MyBase.Cursor = Windows.Forms.Cursors.Default
		End Try
	End Sub
	Protected Overrides Function GetListData() As System.Data.DataView
		' Falls back to today's offset date when the calendar is empty, so the query always has a
		' date.
		If calDate.DateSelected = Nothing Then calDate.DateSelected = Global.TELLERA.Common.Functions.GetTodayOffSet
		Return Global.TELLERA.Common.LocalList.BuildingHours(calDate.DateSelected)
	End Function
	Protected Overrides Sub FillList()
		MyBase.FillList()

		' Puts the row count in the first header. For example, with a singular title of Building
		' and 12 rows it reads "Building (12)".
		MyBase.dgvBrowse.Columns(0).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " (" & MyBase.dgvBrowse.Rows.Count & ")"

		' Auto-sizes only when no saved column layout exists, so widths the user saved are kept.
		If Not MyBase.dgvBrowse.ColumnsSaved Then MyBase.dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
	End Sub
	Protected Overrides Sub NewItem()
		ChangeBuildingHours()
	End Sub
	Protected Overrides Function EditItem() As Boolean
		' Editing uses the same change path as adding.
		NewItem()
	End Function
	Private Sub ChangeBuildingHours()
		Try
			' Failed preconditions throw into the Catch below, so ErrorHandler reports them and no
			' dialog opens.
			If calDate.DateSelected = Nothing Then calDate.Focus() : Throw New Exception("Date is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)

			Dim dgrRow As DataGridViewRow = MyBase.dgvBrowse.RowSelected
			If dgrRow Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Global.TELLERA.Common.Globals.Variables.TELLERAException)

			Dim frmChild As New frmBuildingHoursChange
			' The dialog is prefilled from the single row returned by RowSelected, but the change
			' is applied to every selected row. "Open All Day" maps to Open mode, ClosedAllDay
			' maps to Closed with VirtualOnly, and any other row passes its open and close times.
			If dgrRow.Cells("Hours").Value = "Open All Day" Then
				frmChild.Mode = frmBuildingHoursChange.BuildingHoursMode.Open
			ElseIf CBool(dgrRow.Cells("ClosedAllDay").Value) Then
				frmChild.Mode = frmBuildingHoursChange.BuildingHoursMode.Closed
				frmChild.VirtualOnly = CBool(dgrRow.Cells("VirtualOnly").Value)
			Else
				frmChild.OpenTime = Global.TELLERA.Common.Globals.Functions.TimeOnly(CDate(dgrRow.Cells("OpenTime").Value))
				frmChild.CloseTime = Global.TELLERA.Common.Globals.Functions.TimeOnly(CDate(dgrRow.Cells("CloseTime").Value))
			End If

			If frmChild.ShowDialog = Windows.Forms.DialogResult.OK Then
				Cursor.Current = Windows.Forms.Cursors.WaitCursor

				Dim dacComponent As New Common.DataAccessComponent
				Dim prmCollection As SqlClient.SqlParameterCollection = dacComponent.ParameterCollection
				Dim dsListData As New DataSet("Buildings")
				dsListData.Tables.Add("Data")
				' Because ID is mapped as an attribute, GetXml produces one element per selected
				' building, such as <Buildings><Data ID="7" /><Data ID="9" /></Buildings>.
				dsListData.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
				For Each row As DataGridViewRow In MyBase.dgvBrowse.SelectedRows
					Dim drwListData As DataRow = dsListData.Tables("Data").NewRow
					' The building ID is taken from the third cell by position, so it depends on
					' the column order of the list data.
					drwListData("ID") = row.Cells(2).Value
					dsListData.Tables("Data").Rows.Add(drwListData)
				Next

				prmCollection.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
				prmCollection.Add("@User", SqlDbType.NVarChar).Value = Global.TELLERA.Common.Globals.Variables.TELLERAUser.Name
				prmCollection.Add("@BuildingList", SqlDbType.NVarChar).Value = dsListData.GetXml
				' The extra parameters depend on the mode: open and close times for hours, @Closed
				' plus @VirtualOnly for closed, and @Open for open all day.
				Select Case frmChild.Mode
					Case frmBuildingHoursChange.BuildingHoursMode.BuildingHours
						prmCollection.Add("@OpenTime", SqlDbType.DateTime).Value = frmChild.OpenTime
						prmCollection.Add("@CloseTime", SqlDbType.DateTime).Value = frmChild.CloseTime
					Case frmBuildingHoursChange.BuildingHoursMode.Closed
						prmCollection.Add("@Closed", SqlDbType.Bit).Value = 1
						prmCollection.Add("@VirtualOnly", SqlDbType.Bit).Value = frmChild.VirtualOnly
					Case frmBuildingHoursChange.BuildingHoursMode.Open
						prmCollection.Add("@Open", SqlDbType.Bit).Value = 1
				End Select
				dacComponent.Execute("tellera_CFG_BuildingHours_Change", prmCollection)
				dsListData.Dispose() : dsListData = Nothing
				dacComponent.Dispose() : dacComponent = Nothing

				FillList()
			End If
			frmChild.Dispose() : frmChild = Nothing
		Catch ex As Exception
			Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		Finally
			' The cursor is reset here even when saving fails.
			Cursor.Current = Windows.Forms.Cursors.Default
		End Try
	End Sub
#End Region

#Region " Print Rpt "
	Protected Overrides Sub AlignControls()
		MyBase.AlignControls()
		' Skips alignment while btnSelectAll does not yet exist. Otherwise it lines the extra
		' buttons up under btnNew.
		If Not btnSelectAll Is Nothing Then
			btnSelectAll.Left = btnNew.Left
			btnUnselectAll.Left = btnNew.Left
			btnWizard.Left = btnNew.Left
		End If
	End Sub

#End Region
End Class
