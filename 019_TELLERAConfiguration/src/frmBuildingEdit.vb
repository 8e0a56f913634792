' An edit form for a Building: FillForm copies the object's properties into the controls, and
' GetFieldValues writes them back. Images live in dvwImages and user defined fields in dvwUDFs,
' and all the handlers work on these two views, so they rely on FillForm having set them. A
' deleted image keeps its row but has its Image data blanked, and FillImages filters such rows out
' of the grid. UDF values are edited through a dialog, and the Hidden and Edited columns show or
' hide dependent child fields. Every edit path calls AcceptChanges, so changes are tracked by the
' Edited column, not by RowState.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.List
Imports TELLERA.Common.Data
Imports TELLERA.Common.BaseObjects
Imports Svg

Public Class frmBuildingEdit
	Inherits EditForm

#Region "Member Declarations"

	''' <summary>
	''' Image rows bound to dgvImages. FillForm takes them from the building or loads a new list,
	''' and GetFieldValues passes this same view object back to the building.
	''' </summary>
	Private dvwImages As DataView
	''' <summary>
	''' User defined field rows bound to dgvUDFs. FillForm narrows the filter to Hidden = 0, and
	''' SetUDFValue changes the filter for a while before putting it back.
	''' </summary>
	Private dvwUDFs As DataView

	''' <summary>
	''' Size of the negative ID given to the next new image row. FillForm resets it to 1, and each
	''' added file increments it.
	''' </summary>
	Private intImageCounter As Integer
	''' <summary>
	''' True when the Image column holds Base64 text. Then an empty string marks a deleted image;
	''' otherwise the column holds bytes and DBNull marks the deletion.
	''' </summary>
	Private blnImageColumnIsString As Boolean

	''' <summary>
	''' Makes the UDF grid's row autosize run only the first time the UDF tab is opened.
	''' </summary>
	Private blnUDFRowsResized As Boolean

#End Region

#Region "Constructors"


	''' <summary>
	''' The base form gets the building before the designer controls are created.
	''' </summary>
	Public Sub New(ByVal objBuilding As Building)
		MyBase.New(objBuilding)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

#End Region

#Region "Control Event Handlers"

	Private Sub dgvImages_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellEnter

		' Entering any cell moves the preview to that row's image.
		DisplayImage()

	End Sub

	Private Sub dgvImages_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellValueChanged

#Region "Error Handler"

		Try

#End Region

			' RowIndex is -1 for header cells, so those are ignored.
			If e.RowIndex >= 0 Then
				' Only the first change to a row sets DataChanged and the Edited flag. Later
				' changes to a row already marked 1 do nothing more.
				If dgvImages.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
					Me.DataChanged = True
					dgvImages.Rows(e.RowIndex).Cells("Edited").Value = 1
				End If

			End If

#Region "Error Handler"

			Exit Sub

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	''' <summary>
	''' Each chosen file is checked by actually rendering it, and only files that render are added
	''' as rows.
	''' </summary>
	Private Sub btnNewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewImage.Click

#Region "Error Handler"

		Try

#End Region

			Cursor.Current = Cursors.WaitCursor
			If Me.opnImage.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				Me.DataChanged = True
				' The row count before adding equals the index of the first new row, which is made
				' current at the end.
				Dim intRow As Integer = dvwImages.Count
				' Clearing the sort makes the view follow table order, so the added rows appear
				' from index intRow onward.
				dvwImages.Sort = Nothing

				Dim blnResizeError As Boolean = False
				For Each fileName As String In Me.opnImage.FileNames

					Dim blnError As Boolean = False
					' The image is loaded only as a check and disposed at once. Any exception,
					' from the Svg library or from Image.FromFile, marks the file as invalid.
					Try
						' Need to use specific logic for SVG files
						If IO.Path.GetExtension(fileName).ToLower = ".svg" Then
							Dim svgDoc As SvgDocument = SvgDocument.Open(fileName)
							Using imgCheck As Image = svgDoc.Draw
							End Using
						Else
							Using imgCheck As Image = Image.FromFile(fileName)
							End Using
						End If
					Catch
						blnError = True
						' Remembers that at least one file was rejected, for the message and the
						' selection below.
						blnResizeError = True
					End Try

					If blnError = False Then
						' Get maximum size of description from column definition
						Dim intMaxSize As Integer
						' If no definition row is named Description, intMaxSize stays 0 and Left
						' gives an empty description.
						For Each dr As DataRow In CType(Me.TELLERAObject, Building).ImageColumnDefinition.Rows
							If dr("ColumnName") = "Description" Then
								intMaxSize = dr("ColumnSize")
								Exit For
							End If
						Next

						Dim drImage As DataRow = dvwImages.Table.NewRow()
						' New rows get negative IDs (-1, -2, ...) from a counter that FillForm
						' starts at 1, so they never collide with stored IDs. The description is
						' the file name without its folder and extension, cut to intMaxSize. For
						' example, "C:\pics\front.jpg" gives "front".
						drImage("ID") = -intImageCounter
						' Trim file name to column size limits
						drImage("Description") = Microsoft.VisualBasic.Left(IO.Path.GetFileNameWithoutExtension(fileName), intMaxSize)
						' PreExisting = 0 tells new rows from loaded ones. Edited = 1 is the same
						' flag the other edit paths set.
						drImage("PreExisting") = 0
						drImage("Edited") = 1
						If Me.blnImageColumnIsString Then
							' A string column gets the file's bytes as Base64; otherwise the raw
							' bytes are stored.
							drImage("Image") = Convert.ToBase64String(My.Computer.FileSystem.ReadAllBytes(fileName))
						Else
							drImage("Image") = My.Computer.FileSystem.ReadAllBytes(fileName)
						End If
						' Keeps the dot and the original case, so "front.JPG" gives ".JPG".
						' DisplayImage lowercases it before comparing with ".svg".
						drImage("FileExtension") = Mid(fileName, InStrRev(fileName, "."))
						intImageCounter += 1
						dvwImages.Table.Rows.Add(drImage)
					End If
				Next

				' Commits the new rows to the table; Edited and PreExisting carry their state from
				' here on.
				dvwImages.Table.AcceptChanges()
				' Reapplies the image filter and rebinds the grid, so the new rows show up.
				FillImages()

				' When any file failed, no row is made current. This also covers the case where
				' every file failed and no row exists at intRow.
				If blnResizeError Then
					MessageBox.Show("Some files could not be attached because they were not valid image files.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
				Else
					dgvImages.CurrentCell = dgvImages.Rows(intRow).Cells(0)
				End If

			End If

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		Finally

			' The cursor is reset even if an exception was handled.
			Cursor = Cursors.Default

		End Try

#End Region

	End Sub

	''' <summary>
	''' Deleting blanks a row's Image instead of removing the row. The FillImages filter then hides
	''' it, while Edited = 1 stays on the row.
	''' </summary>
	Private Sub btnDeleteImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteImage.Click

#Region "Error Handler"

		Try

#End Region

			Cursor = Cursors.WaitCursor
			' DataChanged is set even when no row is selected and nothing else changes.
			Me.DataChanged = True
			' Selected rows are copied into a list first, because blanking their Image can change
			' the grid's rows while they are being looped over.
			Dim lstDataGridViewRows As New List(Of DataGridViewRow)
			For Each dgv As DataGridViewRow In dgvImages.SelectedRows
				lstDataGridViewRows.Add(dgv)
			Next

			For Each dgr As DataGridViewRow In lstDataGridViewRows
				dgr.Cells("Edited").Value = 1
				If Me.blnImageColumnIsString Then
					' A string column is blanked with an empty string and a binary one with
					' DBNull, so each matches the FillImages filter for its type.
					dgr.Cells("Image").Value = String.Empty
				Else
					dgr.Cells("Image").Value = System.DBNull.Value
				End If
			Next

			' Commits the blanked values before FillImages refilters, which removes these rows
			' from the grid.
			dvwImages.Table.AcceptChanges()
			FillImages()

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		Finally

			Cursor = Cursors.Default

		End Try

#End Region

	End Sub

	''' <summary>
	''' Both text boxes share this handler, so the title follows either one; for example "B1" and
	''' "Main Hall" give "B1 - Main Hall".
	''' </summary>
	Private Sub txtBuildingCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged, txtBuildingCode.TextChanged

#Region "Error Handler"

		Try

#End Region

			Me.Text = txtBuildingCode.Text & " - " & txtDescription.Text

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	''' <summary>
	''' Double-clicking the UDF grid opens the same value dialog as the button.
	''' </summary>
	Private Sub btnSetUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUDFValue.Click, dgvUDFs.DoubleClick

		SetUDFValue()

	End Sub

	Private Sub btnClearUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUDFValue.Click

		ClearUDFValue()

	End Sub

	Private Sub txtCities_TextChanged(sender As Object, e As EventArgs)

#Region "Error Handler"

		Try

#End Region

			' Removes double quotes from the text. Setting Text raises TextChanged again, but that
			' second pass finds no quotes, so it stops there.
			txtCities.Text = txtCities.Text.Replace("""", String.Empty)

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	''' <summary>
	''' A change to the selected categories changes which categories the visitor category combo may
	''' offer.
	''' </summary>
	Private Sub pikCategories_Updated() Handles pikCategories.Updated

		SetVisitorCategories()

	End Sub

	Private Sub tabItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabItem.SelectedIndexChanged

#Region "Error Handler"

		Try

#End Region

			' The flag is set before resizing, so the row autosize runs once for each form, on the
			' first visit to the UDF tab.
			If Me.tabItem.SelectedTab Is Me.tabUDFs AndAlso blnUDFRowsResized = False Then
				blnUDFRowsResized = True
				Me.dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
			End If

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub
#End Region

#Region "Methods"

	''' <summary>
	''' The order matters here. The base fill runs first. The image view must exist before its
	''' column type is checked. The picker items must be set before SetVisitorCategories, and that
	''' call must come before cboVisitorCategory's value is selected, because it sets the combo's
	''' data source.
	''' </summary>
	Protected Overrides Sub FillForm()

		' This sub assumes the TELLERA object is loaded with no errors
		' It populates the dialog box fields with the values from the object

#Region "Error Handler"

		Try

#End Region

			Me.Cursor = Cursors.WaitCursor

			MyBase.FillForm()

			Me.timVisitorEndTime.TimeFormat = TELLERAUser.FormatTime

			' Allow editting of images
			Me.dgvImages.ReadOnly = False
			Me.dgvImages.RowHeadersVisible = True
			Me.dgvImages.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
			Me.dgvImages.CellBorderStyle = DataGridViewCellBorderStyle.Single
			Me.dgvImages.StandardTab = False
			' Starts the counter that gives new image rows the IDs -1, -2, and so on.
			Me.intImageCounter = 1
			Me.ShowInActiveCheckBox = False

			opnImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

			Me.pikCategories.PreSelectedHeaderText = "Available To All " & TELLERASettings.BuildingTitlePlural

			Dim objBuilding As Building = Me.TELLERAObject

			Me.txtDescription.Text = objBuilding.Description
			Me.txtBuildingCode.Text = objBuilding.BuildingCode
			Me.txtNotes.Text = objBuilding.Notes
			Me.txtURL.Text = objBuilding.URL
			Me.txtExternalReference.Text = objBuilding.ExternalReference
			Me.chkPrintNotesOnConfirmation.Checked = objBuilding.PrintNotesOnConfirmation
			Me.numCostPerSquareFoot.Value = objBuilding.CostPerSquareFoot
			Me.numAnnualOperatingHours.Value = objBuilding.AnnualOperatingHours
			Me.numLatitude.Value = CDbl(objBuilding.Latitude)
			Me.numLongitude.Value = CDbl(objBuilding.Longitude)

			If objBuilding.Images Is Nothing Then
				' A building without images gets a freshly loaded view, built from the building's
				' image column definition.
				Me.dvwImages = Images(0, -45, True, objBuilding.ImageColumnDefinition)
			Else
				Me.dvwImages = objBuilding.Images
			End If
			' AllowDelete is set on the view, though deleting in this form works by blanking
			' Image.
			Me.dvwImages.AllowDelete = True
			' The type is compared by its full name. Everything else about images (the filter,
			' blanking and storage) depends on this flag.
			Me.blnImageColumnIsString = (Me.dvwImages.Table.Columns("Image").DataType.ToString = "System.String")


			If objBuilding.Categories IsNot Nothing Then
				Me.pikCategories.Items = objBuilding.Categories
			Else
				Me.pikCategories.Items = Categories()
			End If

			' Reads the picker's Items, so it has to run after the lines above.
			SetVisitorCategories()

			Me.cboVisitorCategory.SelectedValue = objBuilding.VisitorCategoryID
			Me.cboVisitorStatus.SelectedValue = objBuilding.VisitorStatusID
			Me.cboVisitorEventType.SelectedValue = objBuilding.VisitorEventTypeID
			Me.txtVisitorEventName.Text = objBuilding.VisitorEventName
			Me.cboVisitorRoom.SelectedValue = objBuilding.VisitorRoomID
			Me.txtCities.Text = objBuilding.Cities
			Me.timVisitorEndTime.TimeSelected = objBuilding.VisitorEndTime

			' User defined fields
			If objBuilding.UDFs IsNot Nothing Then
				Me.dvwUDFs = objBuilding.UDFs
			Else
				Me.dvwUDFs = LocalList.UserDefinedFields(-45, 0)
			End If
			' Only show visible fields
			If Me.dvwUDFs.RowFilter = String.Empty Then
				Me.dvwUDFs.RowFilter = "Hidden = 0"
			Else
				Me.dvwUDFs.RowFilter &= " AND Hidden = 0"
			End If

			Me.cboCurrencySymbol.SelectedValue = objBuilding.CurrencySymbolID

			' TimeZone combo
			Me.cboTimeZone.DataSource = TimeZones(True)
			' A TimeZoneID of 0 leaves the combo's default selection in place.
			If Not objBuilding.TimeZoneID = 0 Then
				Me.cboTimeZone.SelectNothingFlag = False
				Me.cboTimeZone.SelectedValue = objBuilding.TimeZoneID
			End If
			' The time zone can't be changed once bookings exist or the building's time zone is
			' locked.
			If objBuilding.BookingsExist OrElse objBuilding.LockTimeZone Then
				Me.cboTimeZone.Enabled = False
				Me.lblTimeZone.Enabled = False
			Else
				Me.cboTimeZone.Enabled = True
				Me.lblTimeZone.Enabled = True
			End If

			AddSpellCheckControls(Me.txtDescription, Me.txtNotes, Me.txtVisitorEventName, Me.txtCities)

			FillImages()

			' The grid is bound only after the Hidden filter is in place, so hidden fields never
			' appear.
			Me.dgvUDFs.DataSource = Me.dvwUDFs
			' Sorting is turned off on the UDF grid.
			TELLERA.Common.Controls.Functions.DisableSort(Me.dgvUDFs)

			' Tabs for features the license does not include are removed from the form.
			If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Categories) Then
				tabItem.TabPages.Remove(tabCategories)
			End If

			If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.VisitorManagement) Then
				tabItem.TabPages.Remove(tabVisitorManagement)
			End If

			' The form always opens on the description tab, whichever tabs were removed.
			Me.tabItem.SelectedTab = tabDescription


#Region "Error Handler"

			Exit Sub

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		Finally

			Cursor = Cursors.Default

		End Try

#End Region

	End Sub

	Protected Overrides Sub SetFieldDataSources()

		' Populate the datasource for foreign key and dependant combobox fields
		' You'll have to do this for every combobox field (except enum or 
		' constants) if you use the Friend m_m_strAllItems logic

		MyBase.SetFieldDataSources()

		'Visitor Management
		Me.cboVisitorStatus.DataSource = Statuses(True, True, True, True, False, CType(Me.TELLERAObject, Building).VisitorStatusID)
		' Each source gets the building's currently stored ID for that field as its last argument.
		Me.cboVisitorEventType.DataSource = EventTypes(True, CType(Me.TELLERAObject, Building).VisitorEventTypeID)
		' Lists rooms for this building, passing the Inactive checkbox state and the building's
		' current visitor room ID.
		Me.cboVisitorRoom.DataSource = Rooms(Me.TELLERAObject.ID, False, False, True, Me.chkInactive.Checked, RoomClassification.BoardRoom, -1, Variables.TELLERAUser.ID, False, False, False, False, 0, Date.MinValue, Date.MinValue, Date.MinValue, CType(Me.TELLERAObject, Building).VisitorRoomID, True, True)
		Me.cboCurrencySymbol.DataSource = Currencies(CType(Me.TELLERAObject, Building).CurrencySymbolID)

	End Sub

	''' <summary>
	''' Restricts the visitor category combo to the building's current visitor category plus the
	''' active picker categories that are selected and have type code ATT.
	''' </summary>
	Private Sub SetVisitorCategories()

#Region "Error Handler"

		Try

#End Region

			Dim dvwVisitorCat As DataView = List.Categories(False, False, False, False, True, False, False, False, True, CType(Me.TELLERAObject, Building).VisitorCategoryID)

			' New Row Filter
			Dim lstVisitorCategories As New List(Of Integer)
			Dim strRowFilter As String = String.Empty
			' -999 and the current ID go in first, so the list is never empty and the
			' trailing-comma trim below always works.
			lstVisitorCategories.Add(-999)
			lstVisitorCategories.Add(CType(Me.TELLERAObject, Building).VisitorCategoryID)
			Dim dvwPicker As DataView = New DataView(Me.pikCategories.Items.Table)
			dvwPicker.RowFilter = "Selected <> 0 AND ResourceCategoryTypeCode = 'ATT' AND Active = 1"
			For Each row As DataRowView In dvwPicker
				lstVisitorCategories.Add(row("ID"))
			Next

			For Each i As Integer In lstVisitorCategories
				' Builds the list text, for example IDs 7, 12 and 15 give "-999,7,12,15," and then
				' "-999,7,12,15" after the trim.
				strRowFilter &= i & ","
			Next
			strRowFilter = Mid(strRowFilter, 1, strRowFilter.Length - 1)

			dvwVisitorCat.RowFilter = "ID IN (" & strRowFilter & ")"

			' The data source is replaced when it is still unset or when the license includes
			' visitor management.
			If Me.cboVisitorCategory.DataSource Is Nothing OrElse Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.VisitorManagement) Then
				Me.cboVisitorCategory.DataSource = dvwVisitorCat
			End If

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	''' <summary>
	''' Shows only rows with image data, so blanked (deleted) images stay hidden, and then refreshes
	''' the preview.
	''' </summary>
	Private Sub FillImages()
#Region "Error Handler"

		Try

#End Region

			Me.Cursor = Cursors.WaitCursor

			If blnImageColumnIsString Then
				Me.dvwImages.RowFilter = "Image Is Not Null AND Image <> ''"
			Else
				Me.dvwImages.RowFilter = "Image Is Not Null"
			End If

			Me.dgvImages.DataSource = Me.dvwImages
			DisplayImage()

#Region "Error Handler"

			Exit Sub

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		Finally

			Cursor = Cursors.Default

		End Try

#End Region

	End Sub

	''' <summary>
	''' Draws the current row's image in picImage, scaled to the panel or scrollable if it is
	''' larger.
	''' </summary>
	Private Sub DisplayImage()

#Region "Error Handler"

		Try

#End Region

			' With no rows, no current cell, or more than one row selected, the preview is
			' cleared.
			If dgvImages.Rows.Count = 0 OrElse Me.dgvImages.CurrentCell Is Nothing OrElse dgvImages.SelectedRows.Count > 1 Then
				Me.picImage.Image = Nothing
				Exit Sub
			End If


			' The current row is selected, so the selection matches what the preview shows.
			If Not dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected Then
				dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = True
			End If

			If Functions.IsNull(Me.dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value) Then
				Me.picImage.Image = Nothing
				Exit Sub
			End If

			' Should return byte array containing binary of image
			Dim buffer As Byte() = GetStoredFile(Me.dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value)
			' An empty buffer, which a blanked string image may give, clears the preview.
			If buffer.Length = 0 Then
				Me.picImage.Image = Nothing
				Exit Sub
			End If

			' Resets the panel and picture box to panel size before each load, so a scrolled or
			' autosized layout from the last image doesn't remain.
			Me.pnlImageBase.AutoScroll = False

			Me.picImage.SizeMode = PictureBoxSizeMode.Normal
			Me.picImage.Left = 0
			Me.picImage.Top = 0
			Me.picImage.Width = Me.pnlImageBase.Width
			Me.picImage.Height = Me.pnlImageBase.Height

			If CStr(Me.dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("FileExtension").Value).ToLower = ".svg" Then
				' SVG data is drawn to a bitmap from the in-memory bytes.
				Dim svgDoc As SvgDocument = SvgDocument.Open(Of SvgDocument)(New System.IO.MemoryStream(buffer))
				picImage.Image = svgDoc.Draw
			Else
				' On this path the old bitmap is disposed only after the new one is shown.
				Dim imgOld As Image = Me.picImage.Image
				Me.picImage.Image = Image.FromStream(New System.IO.MemoryStream(buffer))
				If imgOld IsNot Nothing Then imgOld.Dispose()
			End If

			' For example, a 1200x800 image in a 600x400 panel switches to AutoSize with scroll
			' bars, while a 300x200 image stays Normal at the top left.
			If Me.picImage.Image.Width > Me.picImage.Width OrElse Me.picImage.Image.Height > Me.picImage.Height Then
				' Image dimensions are too large, turn on scroll bars on panel and set image to adjustable
				Me.pnlImageBase.AutoScroll = True
				Me.picImage.SizeMode = PictureBoxSizeMode.AutoSize
			End If


#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	Protected Overrides Sub SetLabels()

		' This sub sets field labels according to the System Preferences
		MyBase.SetLabels()

		' Captions use the building, group and room titles set in the system settings.
		Me.lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
		Me.lblBuildingCode.Text = TELLERASettings.BuildingTitleSingular & " Code:"
		Me.tabDescription.Text = TELLERASettings.BuildingTitleSingular
		Me.lblLegend.Text = "%1% = " & TELLERASettings.GroupTitleSingular & " Name"
		Me.Text = TELLERASettings.BuildingTitleSingular
		Me.lblVisitorRoom.Text = TELLERASettings.RoomTitleSingular & ":"

	End Sub

	''' <summary>
	''' Everything is written straight back to the building object. Images gets the whole view, with
	''' blanked rows still in its table.
	''' </summary>
	Protected Overrides Sub GetFieldValues()

		' This sub assigns field values back to the object before calling
		' FillObjectProperties

		MyBase.GetFieldValues()

		'Base Object Variables
		CType(Me.TELLERAObject, Building).Description = Me.txtDescription.Text
		CType(Me.TELLERAObject, Building).BuildingCode = Me.txtBuildingCode.Text
		CType(Me.TELLERAObject, Building).Notes = Me.txtNotes.Text
		CType(Me.TELLERAObject, Building).URL = Me.txtURL.Text
		CType(Me.TELLERAObject, Building).ExternalReference = Me.txtExternalReference.Text
		CType(Me.TELLERAObject, Building).PrintNotesOnConfirmation = Me.chkPrintNotesOnConfirmation.Checked
		CType(Me.TELLERAObject, Building).Categories = Me.pikCategories.Items
		CType(Me.TELLERAObject, Building).Images = Me.dvwImages
		' Combo values are read through CheckValueSelected and converted with CInt.
		CType(Me.TELLERAObject, Building).CurrencySymbolID = CInt(cboCurrencySymbol.CheckValueSelected)
		CType(Me.TELLERAObject, Building).TimeZoneID = CInt(Me.cboTimeZone.CheckValueSelected)
		CType(Me.TELLERAObject, Building).CostPerSquareFoot = CSng(Me.numCostPerSquareFoot.Value)
		CType(Me.TELLERAObject, Building).Latitude = CDec(Me.numLatitude.Value)
		CType(Me.TELLERAObject, Building).Longitude = CDec(Me.numLongitude.Value)
		CType(Me.TELLERAObject, Building).AnnualOperatingHours = CInt(Me.numAnnualOperatingHours.Value)

		' Visitor Management
		CType(Me.TELLERAObject, Building).VisitorCategoryID = CInt(Me.cboVisitorCategory.CheckValueSelected)
		CType(Me.TELLERAObject, Building).VisitorStatusID = CInt(Me.cboVisitorStatus.CheckValueSelected)
		CType(Me.TELLERAObject, Building).VisitorEventTypeID = CInt(Me.cboVisitorEventType.CheckValueSelected)
		CType(Me.TELLERAObject, Building).VisitorEventName = Me.txtVisitorEventName.Text
		CType(Me.TELLERAObject, Building).VisitorRoomID = CInt(Me.cboVisitorRoom.CheckValueSelected)
		CType(Me.TELLERAObject, Building).Cities = Me.txtCities.Text
		CType(Me.TELLERAObject, Building).VisitorEndTime = Me.timVisitorEndTime.TimeSelected

	End Sub

	''' <summary>
	''' Opens frmSetUDFValue for the selected field and applies the result to that row and to its
	''' dependent fields.
	''' </summary>
	Private Sub SetUDFValue()

#Region "Error Handler"

		Try

#End Region

			If dgvUDFs.RowSelected Is Nothing Then
				' This exception is caught below, and ErrorHandler shows its message.
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			End If

			Dim drSelected As DataGridViewRow = dgvUDFs.RowSelected

			'Grab the basic values off of the row
			Dim intSelectedUDFID As Integer = drSelected.Cells("UDFTypeID").Value

			' Initialize the form
			Dim fpmFields As New frmSetUDFValue(CInt(drSelected.Cells("UDFTypeID").Value), _
					CStr(drSelected.Cells("Description").Value), _
					CType(drSelected.Cells("FieldType").Value, UDFFieldType), _
					drSelected.Cells("ActualValue").Value, _
					CBool(drSelected.Cells("Multiline").Value), _
					CBool(drSelected.Cells("AllowMultiSelect").Value))
			fpmFields.ParentID = Me.TELLERAObject.ID
			fpmFields.ParentTypeID = -45

			' Add a DependentUDF object for each edited (parent) UDF
			Dim lstDependentUDFs As New List(Of DependentUDF)
			' A separate view over the same table finds edited child rows, including hidden ones,
			' without touching dvwUDFs' filter.
			Dim dvwTemp As New DataView(Me.dvwUDFs.Table)
			dvwTemp.RowFilter = "Edited = 1 AND ParentUDFID = " & drSelected.Cells("UDFTypeID").Value
			For Each drvRow As DataRowView In dvwTemp
				lstDependentUDFs.Add(New DependentUDF With {.UDFTypeID = drvRow("UDFTypeID"),
																										.FieldType = drvRow("FieldType"),
																									.Description = drvRow("Field").ToString.Trim,
																									.FieldValue = drvRow("ActualValue"),
																									.Multiline = drvRow("Multiline"),
																									.AllowMultiSelect = drvRow("AllowMultiSelect")})
			Next
			fpmFields.EditedDependencies = lstDependentUDFs

			' Show the form
			If fpmFields.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

				' The filter is saved because the code below reuses dvwUDFs.RowFilter for lookups.
				' It is restored near the end.
				Dim strPreSortFilter As String = dvwUDFs.RowFilter

				drSelected.Cells("Edited").Value = 1

				Dim lstUpdatedUDFs As List(Of DependentUDF)
				Select Case CType(drSelected.Cells("FieldType").Value, UDFFieldType)

					Case UDFFieldType.DateField
						' A date of Nothing means no date, so both the stored and the shown value
						' are cleared.
						If fpmFields.UDFValue <> Nothing Then
							drSelected.Cells("ActualValue").Value = fpmFields.UDFValue
							drSelected.Cells("Value").Value = Format(fpmFields.UDFValue, TELLERAUser.FormatDateShortPlusDay)
						Else
							drSelected.Cells("ActualValue").Value = String.Empty
							drSelected.Cells("Value").Value = String.Empty
						End If

					Case UDFFieldType.List
						' -9999 is the value that means no list item was chosen.
						If fpmFields.UDFValue <> -9999 Then
							drSelected.Cells("ActualValue").Value = fpmFields.UDFValue
							drSelected.Cells("Value").Value = fpmFields.ItemDescription
						Else
							drSelected.Cells("ActualValue").Value = String.Empty
							drSelected.Cells("Value").Value = String.Empty
						End If

					Case UDFFieldType.String, UDFFieldType.StateProvince
						drSelected.Cells("ActualValue").Value = fpmFields.UDFValue
						drSelected.Cells("Value").Value = fpmFields.UDFValue
				End Select

				' Each cleared parent item hides its child rows with that ParentUDFItemID and
				' blanks their values.
				If fpmFields.ClearParentItemIDs.Count > 0 Then

					For Each i As Integer In fpmFields.ClearParentItemIDs

						dvwUDFs.RowFilter = "ParentUDFItemID = " & i & " AND IsChild = 1"
						For Each drView As DataRowView In dvwUDFs
							drView("Edited") = 1
							drView("Hidden") = 1
							drView("ActualValue") = String.Empty
							drView("Value") = String.Empty
						Next
					Next
				End If


				Me.dvwUDFs.Table.AcceptChanges()

				lstUpdatedUDFs = fpmFields.GetDependentUDFs
				For Each updateUDF In lstUpdatedUDFs
					' Each dependent field is looked up by UDFTypeID and updated only when exactly
					' one row matches.
					Me.dvwUDFs.RowFilter = "UDFTypeID = " & updateUDF.UDFTypeID
					If Me.dvwUDFs.Count = 1 Then
						With Me.dvwUDFs.Item(0)
							.Item("Edited") = 1
							Select Case updateUDF.FieldType
								Case UDFFieldType.DateField
									' Whether a value is present decides Hidden, so a dependent
									' field shows only when it has a value.
									If updateUDF.FieldValue = Nothing Then
										.Item("ActualValue") = String.Empty
										.Item("Value") = String.Empty
										.Item("Hidden") = 1
									Else
										.Item("ActualValue") = updateUDF.FieldValue
										.Item("Value") = Format(updateUDF.FieldValue, TELLERAUser.FormatDateShortPlusDay)
										.Item("Hidden") = 0
									End If
								Case UDFFieldType.List
									If updateUDF.FieldValue = -9999 Then
										.Item("ActualValue") = String.Empty
										.Item("Value") = String.Empty
										.Item("Hidden") = 1
									Else
										.Item("ActualValue") = updateUDF.FieldValue
										.Item("Value") = updateUDF.ListDescription
										.Item("Hidden") = 0
									End If
								Case UDFFieldType.String, UDFFieldType.StateProvince
									' A string value counts as empty when it is "" or "-9999", and
									' an empty one is hidden.
									If updateUDF.FieldValue.ToString <> String.Empty AndAlso updateUDF.FieldValue.ToString <> (-9999).ToString Then
										.Item("ActualValue") = updateUDF.FieldValue
										.Item("Value") = updateUDF.FieldValue
										.Item("Hidden") = 0
									Else
										.Item("ActualValue") = String.Empty
										.Item("Value") = String.Empty
										.Item("Hidden") = 1
									End If
							End Select
						End With
					End If
				Next

				' Only accept changes if there are "valid" changes. Everything's "edited", need a column to track it.
				If lstUpdatedUDFs.Count > 0 Then
					Me.dvwUDFs.Table.AcceptChanges()
				End If
				' Restores the original filter, which includes Hidden = 0, so fields hidden above
				' drop out of the grid.
				Me.dvwUDFs.RowFilter = strPreSortFilter
				Me.dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
				' The row with the same UDFTypeID is selected again, since refiltering rebuilds
				' the grid rows.
				For Each row As DataGridViewRow In Me.dgvUDFs.Rows
					If row.Cells("UDFTypeID").Value = intSelectedUDFID Then
						row.Selected = True
					End If
				Next

				Me.DataChanged = True
			End If


#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub

	''' <summary>
	''' Clears the selected field. A parent also clears and hides its children, and a child hides
	''' itself.
	''' </summary>
	Private Sub ClearUDFValue()

#Region "Error Handler"

		Try

#End Region

			If dgvUDFs.RowSelected Is Nothing Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			End If

			Dim drSelected As DataGridViewRow = dgvUDFs.RowSelected
			drSelected.Cells("Edited").Value = 1
			drSelected.Cells("ActualValue").Value = String.Empty
			drSelected.Cells("Value").Value = String.Empty

			' For a parent, only children visible through dvwUDFs' current filter are looped over.
			If drSelected.Cells("IsChild").Value = 0 Then

				' Need to go through EM Object for dependencies
				For Each drvRow As DataRowView In Me.dvwUDFs
					If drvRow("ParentUDFID") = drSelected.Cells("UDFTypeID").Value AndAlso drvRow("IsChild") = 1 Then
						drvRow("Edited") = 1
						drvRow("Hidden") = 1
						drvRow("ActualValue") = String.Empty
						drvRow("Value") = String.Empty
					End If
				Next

			Else
				drSelected.Cells("Hidden").Value = 1
			End If

			' Commits the changes and resizes rows to fit the cleared values.
			Me.dvwUDFs.Table.AcceptChanges()
			Me.dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
			Me.DataChanged = True

#Region "Error Handler"

		Catch exc As Exception

			Functions.ErrorHandler(exc)

		End Try

#End Region

	End Sub
#End Region

End Class
