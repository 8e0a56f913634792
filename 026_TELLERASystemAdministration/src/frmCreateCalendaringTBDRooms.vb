' Creates a placeholder "TBD" room in each selected building that lacks one for the licensed
' calendaring product. On load, FillForm labels the form, loads the eligible buildings into the
' picker, and sets noData. It then starts tmrOpen, whose tick closes the form with a notice when
' nothing was returned. CreateRooms validates the three text fields, asks for confirmation, and
' sends every picked building ID to the same stored procedure in one call.
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmCreateCalendaringTBDRooms

#Region " Private Constants / Variables "

	''' <summary>
	''' FillForm and CreateRooms both call this procedure; the EditType parameter chooses between
	''' listing buildings (Detail) and creating rooms (Add).
	''' </summary>
	Private Const storedProcedure As String = "tellera_ADM_CalendaringTBDRooms"
	''' <summary>
	''' Written by FillForm and read by tmrOpen_Tick; True only when the building lookup returned
	''' zero rows.
	''' </summary>
	Private noData As Boolean
	''' <summary>
	''' Stays empty when neither calendaring license key is present, so the confirmation and success
	''' messages then show no product name.
	''' </summary>
	Private calendaringProduct As String = String.Empty

#End Region

#Region " Form Methods "

	Private Sub frmCreateCalendaringTBDRooms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		FillForm()
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
		CreateRooms()
	End Sub

	Private Sub tmrOpen_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrOpen.Tick
		' Disabled first so the check runs only once after FillForm enables the timer.
		tmrOpen.Enabled = False

		If noData Then
			MessageBox.Show("Every " & TELLERASettings.BuildingTitleSingular & " already has an existing Outlook/Google TBD " & TELLERASettings.RoomTitleSingular & ".", "Outlook/Google TBD " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.OK, MessageBoxIcon.Information)
			Me.Close()
		End If

	End Sub

#End Region

#Region " Methods "

	Private Sub FillForm()
		Try
			' The Outlook key is tested first, so Outlook wins when both keys are licensed.
			If TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.CalendarAdministration) Then
				calendaringProduct = "Outlook"
			ElseIf TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.CalendarAdministrationGoogle) Then
				calendaringProduct = "Google Calendar"
			End If

			Me.Text = "Create Missing Outlook/Google TBD " & TELLERASettings.RoomTitlePlural
			gbNewRoom.Text = "New " & TELLERASettings.RoomTitleSingular & " Information"
			lblRoomCode.Text = TELLERASettings.RoomTitleSingular & " Code:"
			lblRoomName.Text = TELLERASettings.RoomTitleSingular & " Name:"
			lblSelectBuildings.Text = "Select one or more " & TELLERASettings.BuildingTitlePlural

			txtRoomCode.Text = "TBD"
			txtDescription.Text = "TBD"

			Using dac As New TELLERA.Common.DataAccessComponent
				Dim cmdParams As SqlParameterCollection = dac.ParameterCollection()
				cmdParams.Add("EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Detail

			Dim dvTemp As DataView = dac.Retrieve(storedProcedure, cmdParams)

			pikBuildings.Items = dvTemp

			' Zero rows means every building already has a TBD room; the form closes on the timer
			' tick rather than during Load.
			noData = dvTemp.Count = 0

			cmdParams = Nothing
			End Using

			tmrOpen.Enabled = True
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Focuses and selects the failing box, then throws so CreateRooms' handler reports the message
	''' and stops before the confirmation or any database call.
	''' </summary>
	Private Sub ValidateField(ByVal t As TextBox, ByVal description As String, ByVal length As Integer)
		If t.Text = String.Empty Then
			t.Focus()
			t.SelectAll()
			Throw New Exception(description & " is required.", TELLERAException)
		ElseIf t.Text.Length > length Then
			t.Focus()
			t.SelectAll()
			Throw New Exception(description & " must be " & length & " characters or less.", TELLERAException)
		End If
	End Sub

	Private Sub CreateRooms()
		Try
			' For example, a 21-character code fails with "must be 20 characters or less", and an
			' empty one with "is required".
			ValidateField(txtRoomCode, TELLERASettings.RoomTitleSingular & " Code", 20)
			ValidateField(txtDescription, TELLERASettings.RoomTitleSingular & " Name", 50)
			ValidateField(txtOutlookTBDRoomDescription, "Display As", 50)

			' The count covers every item in the picker; answering No returns without touching the
			' database.
			If MessageBox.Show("You are about to create " & pikBuildings.Items.Count & " " & calendaringProduct & " TBD " & TELLERASettings.RoomTitlePlural & ", one for each " + TELLERASettings.BuildingTitleSingular + " selected. Is it OK to continue?", "Create " & calendaringProduct & " TBD " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
				Exit Sub
			End If

			Using dac As New TELLERA.Common.DataAccessComponent
				Dim cmdParams As SqlParameterCollection = dac.ParameterCollection()

			Dim idList As New List(Of Integer)
			' Each picker row must expose an ID column; GetIDsXML packs the IDs so one Execute
			' creates a room for every building.
			For Each buildingView As DataRowView In pikBuildings.Items
				idList.Add(buildingView("ID"))
			Next

			'Set parameters
			cmdParams.Add("EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Add
			cmdParams.Add("@BuildingList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(idList, "Buildings")
			cmdParams.Add("@RoomCode", SqlDbType.NVarChar).Value = txtRoomCode.Text
			cmdParams.Add("@RoomDescription", SqlDbType.NVarChar).Value = txtDescription.Text
			cmdParams.Add("@CalendaringTBDRoomDescription", SqlDbType.NVarChar).Value = txtOutlookTBDRoomDescription.Text
			cmdParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

			dac.Execute(storedProcedure, cmdParams)
			End Using
			MessageBox.Show(calendaringProduct & " TBD " & TELLERASettings.RoomTitlePlural & " created successfully.", "Create " & calendaringProduct & " TBD " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.OK, MessageBoxIcon.Information)

			' The form closes only after Execute succeeds, because any exception jumps straight to
			' the handler.
			Me.Close()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub pikBuildings_Updated() Handles pikBuildings.Updated
		' Keeps Create disabled while no buildings are selected.
		btnCreate.Enabled = (pikBuildings.Items.Count > 0)
	End Sub

#End Region

End Class
