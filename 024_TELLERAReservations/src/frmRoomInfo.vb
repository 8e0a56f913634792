' Shows a detail window for one room, keyed by the ID passed to the constructor. The constructor
' fills everything up front. An optional bookings grid comes from a DataView the caller passes in,
' images and pricing come from a Configuration.Room load, and properties, setup types, features
' and user-defined fields come from the tellera_RES_RoomInfo stored procedure. Tabs with nothing
' to show are removed, and the Open button is shown only on the bookings tab. Notes and URL boxes
' are held unchanged by TextChanged handlers that restore cached strings, and opening a booking
' hands off to frmNavigator and closes this form.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.QueryRequestDtos

Public Class frmRoomInfo
	Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Declarations"

	''' <summary>
	''' Room key used by both SetImagesAndPricing and SetRoomInfo; the constructor sets it before
	''' either runs.
	''' </summary>
	Private intRoomID As Integer
	''' <summary>
	''' Filled from the DefaultSetupTypeID column in SetRoomInfo and re-selected in dgvSetup on each
	''' activation; stays 0 if the procedure returns no such column.
	''' </summary>
	Private intDefaultSetupTypeID As Integer
	Private blnBookingsAutoSized As Boolean
#End Region

#Region "Events"
	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

	Private Sub frmRoomInfo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		'Sets the default setup type for the room.
		Try
			' Runs on every activation, not just the first, so a setup row the user picked is
			' replaced by the default each time the form is activated; the other grids end with
			' nothing selected.
			dgvProperties.ClearSelection()
			dgvFeatures.ClearSelection()
			dgvSetup.ClearSelection()
			dgvSetup.SelectItem(intDefaultSetupTypeID)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub txtNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim str As String = txtNotes.Text

		'Prevent user from modifying contents of text box.
		e.Handled = True
		txtNotes.Text = str
	End Sub

#Region "Bookings"
#Region "Events"
	''' <summary>
	''' Shared by the Open button and double-clicks on the bookings grid. For a double-click,
	''' OpenBooking acts only if SetEditButton has already enabled btnOpen for the selected row.
	''' </summary>
	Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvBookings.DoubleClick
		If sender Is btnOpen Then
			btnOpen.Enabled = True
		End If
		OpenBooking()
	End Sub

	''' <summary>
	''' Re-evaluates the Open button after each click in the grid, since a click can change which
	''' row is selected.
	''' </summary>
	Private Sub dgvBookings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvBookings.Click
		SetEditButton()
	End Sub
#End Region
#End Region

#Region "Images"
#Region "Events"
	''' <summary>
	''' Fires whenever the current cell moves, including keyboard moves, so the preview follows the
	''' current row.
	''' </summary>
	Private Sub dgvImages_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellEnter
		DisplayImage()
	End Sub
#End Region
#End Region

#Region "Room"
#Region "Events"

	''' <summary>
	''' Any edit, including typing, is overwritten with the cached strNotes, so the box keeps the
	''' text loaded in SetRoomInfo.
	''' </summary>
	Private Sub txtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged
		Try
			txtNotes.Text = strNotes
			txtNotes.SelectAll()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Same restore-on-change pattern as txtNotes, using strRoomURL.
	''' </summary>
	Private Sub txtRoomURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRoomURL.TextChanged
		Try
			txtRoomURL.Text = strRoomURL
			txtRoomURL.SelectAll()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Same restore-on-change pattern as txtNotes, using strBuildingURL.
	''' </summary>
	Private Sub txtBuildingURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuildingURL.TextChanged
		Try
			txtBuildingURL.Text = strBuildingURL
			txtBuildingURL.SelectAll()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub
#End Region
#End Region

	Private Sub tabRoomInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabRoomInfo.SelectedIndexChanged
		Try
			btnOpen.Visible = (tabRoomInfo.SelectedTab Is tabBookings)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub btnViewPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewPDF.Click
		ViewPDF()
	End Sub
#End Region

#Region "Constructor/Destructor"

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Opens with no bookings: passing Nothing removes the bookings tab, and True selects the room
	''' tab.
	''' </summary>
	Public Sub New(ByVal intID As Integer)
		Me.New(intID, Nothing, True)
	End Sub

	''' <summary>
	''' dvw, when given, must hold the eleven columns SetColumns labels, in that order;
	''' blnRoomInfoTab chooses whether the room or the bookings tab starts selected.
	''' </summary>
	Public Sub New(ByVal intID As Integer, ByVal dvw As DataView, ByVal blnRoomInfoTab As Boolean)
		MyBase.New()
		InitializeComponent()

		intRoomID = intID

		'Have to set program mode here because if put in designer it kills all the column settings
		dgvPricing.CellBorderStyle = DataGridViewCellBorderStyle.Single
		dgvImages.RowHeadersVisible = True
		dgvImages.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
		dgvImages.CellBorderStyle = DataGridViewCellBorderStyle.Single

		'Bookings Tab
		dgvBookings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
		dgvBookings.TimeFormat = Variables.TELLERAUser.FormatTime

		'Hide time zone column if Multiple Time Zones is off.
		If Not Variables.TELLERASettings.MultipleTimeZones Then
			' Index 5 is the column SetColumns labels Time Zone.
			dgvBookings.HiddenColumns.Add(5)
		End If

		If dvw Is Nothing Then
			'Remove bookings tab
			tabRoomInfo.TabPages.Remove(tabBookings)
			tabRoomInfo.SelectedTab = tabRoom
		Else
			'Set bookings dataview
			dgvBookings.DataSource = dvw
			SetColumns()

		End If

		' Provisional title; SetRoomInfo replaces it with the room value in parentheses when the
		' procedure returns a Room column.
		Me.Text = Variables.TELLERASettings.RoomTitleSingular & " Info"

		' SetImagesAndPricing reports its own errors, while SetRoomInfo has no handler, so its
		' exceptions leave the constructor.
		SetImagesAndPricing()
		SetRoomInfo()

		If blnRoomInfoTab Then
			tabRoomInfo.SelectedTab = tabRoom
			btnOpen.Visible = False
		Else
			' If the bookings tab was removed because dvw was Nothing, the room tab selected
			' earlier stays current.
			If tabRoomInfo.TabPages.Contains(tabBookings) Then
				tabRoomInfo.SelectedTab = tabBookings
				btnOpen.Visible = True
				blnBookingsAutoSized = True
			End If
		End If


		'set the correct heading.
		tabRoom.Text = Variables.TELLERASettings.RoomTitleSingular

		' Sets Open's enabled state for whichever bookings row is selected after binding.
		SetEditButton()

	End Sub

#End Region

#Region "Methods"

	Private Sub DisplayImage()

		Try
			'Disable PDF View Button.
			btnViewPDF.Enabled = False

			'Make sure there is a cell present.
			If dgvImages.Rows.Count = 0 OrElse dgvImages.CurrentCell Is Nothing OrElse dgvImages.SelectedRows.Count > 1 Then
				Me.picImage.Image = Nothing
				Exit Sub
			Else
				'If the current row in images viewer is not selected, then select it.
				'This occurs when pnlImages is on tab order and the only building in the list does not have any images.  The user
				'tabs to list box, but sees no way of moving.  By high lighting the current row here the uss can select the 
				'first addition row.
				If Not (dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected) Then
					dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = True
				End If
			End If
			'Display the image if available.
			If Functions.IsNull(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value) OrElse _
				 dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("FileExtension").Value = ".pdf" Then
				Me.picImage.Image = Nothing

				If dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("FileExtension").Value = ".pdf" Then
					btnViewPDF.Enabled = True
				End If
			Else
				Dim arrImage As Byte() = Functions.GetStoredFile((dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value))

				' The box is reset to the panel's size with scrolling off, then the size check
				' picks the mode. Example: in a 400x300 panel a 200x100 image stays at the
				' top-left in Normal mode, while an 800x600 image switches the box to AutoSize so
				' it grows to 800x600 and the panel scrolls.
				pnlImageBase.AutoScroll = False
				picImage.SizeMode = PictureBoxSizeMode.Normal
				picImage.Left = 0
				picImage.Top = 0
				picImage.Width = pnlImageBase.Width
				picImage.Height = pnlImageBase.Height
				picImage.Image = Image.FromStream(New System.IO.MemoryStream(arrImage))
				If picImage.Image.Width > picImage.Width OrElse picImage.Image.Height > picImage.Height Then
					pnlImageBase.AutoScroll = True
					picImage.SizeMode = PictureBoxSizeMode.AutoSize
				End If
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub OpenBooking()

		Dim frmReservation As frmNavigator

		Try
			' With zero selected rows a prompt is shown and nothing opens.
			If dgvBookings.SelectedRows.Count = 0 Then
				MessageBox.Show("Select (highlight) an item from the list.", _
					"Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
				Exit Sub
			End If

			' btnOpen.Enabled doubles as the access check here, because SetEditButton enables it
			' only when a row is selected and the user has the reservations access.
			If btnOpen.Enabled Then
				Dim dgrv As DataGridViewRow = dgvBookings.RowSelected
				' The navigator is keyed by the row's ReservationID and ID columns and joins the
				' same MDI parent; this form then closes.
				frmReservation = New frmNavigator(CType(dgrv.Cells("ReservationID").Value, Integer), CType(dgrv.Cells("ID").Value, Integer))
				frmReservation.MdiParent = Me.MdiParent
				frmReservation.Show()

				Me.Close()
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub SetColumns()
		Try
			' Headers are assigned by position, so the bound view's columns must arrive in this
			' order; a view with fewer than eleven columns throws here and ErrorHandler reports
			' it, leaving later headers unset.
			dgvBookings.Columns(0).HeaderText = "Date"
			dgvBookings.Columns(1).HeaderText = "Reserved Start"
			dgvBookings.Columns(2).HeaderText = "Reserved End"
			dgvBookings.Columns(3).HeaderText = "Event Start"
			dgvBookings.Columns(4).HeaderText = "Event End"
			dgvBookings.Columns(5).HeaderText = "Time Zone"
			dgvBookings.Columns(6).HeaderText = Variables.TELLERASettings.RoomTitleSingular
			dgvBookings.Columns(7).HeaderText = "Event Name"
			dgvBookings.Columns(8).HeaderText = Variables.TELLERASettings.GroupTitleSingular
			dgvBookings.Columns(9).HeaderText = "Status"
			dgvBookings.Columns(10).HeaderText = "Booking ID"

			'If there are customized columns saved then don't resize
			If Not dgvBookings.ColumnsSaved Then
				' Each column is sized to the rows currently displayed, not to the whole list.
				dgvBookings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvBookings.AutoResizeColumn(10, DataGridViewAutoSizeColumnMode.DisplayedCells)
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub SetEditButton()

		Try
			'Enable/Disable edit button depending upon selections.
			If dgvBookings.RowSelected IsNot Nothing Then
				btnOpen.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.prcReservations Or Constants.SecurityProcess.pmnResvBookingExplorer)
			Else
				btnOpen.Enabled = False
			End If

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub SetImagesAndPricing()
		Try
			'Get the room's image and pricing based on the roomid.
			Dim RoomConfig As New Configuration.Room(0, True)

			'Load Room Configuration Data
			RoomConfig.Load(intRoomID, True)

			'Set the Images.
			dgvImages.DataSource = RoomConfig.Images
			' When the Images list is empty the tab is removed, so dgvImages is never shown;
			' otherwise the current row is previewed at once.
			If dgvImages.DataSource.Count = 0 Then
				tabRoomInfo.TabPages.Remove(tabImages)
			Else
				DisplayImage()
			End If

			'Set the Pricing.  Filter out any PricingMethods that are not assigned to the Resource.
			RoomConfig.Pricing.RowFilter = "PricingMethodID <> 0"
			dgvPricing.DataSource = RoomConfig.Pricing
			If RoomConfig.Pricing.Count = 0 Then
				tabRoomInfo.TabPages.Remove(tabPricing)
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Cached copies of the loaded notes and URLs; the TextChanged handlers write them back into
	''' their boxes.
	''' </summary>
	Private strNotes As String
	Private strRoomURL As String
	Private strBuildingURL As String

	Private Sub SetRoomInfo()
        Dim dbData As New DataAccessComponent
        Dim Params As SqlClient.SqlParameterCollection = dbData.ParameterCollection()
		Dim dvwBase As New DataView
		Dim dvwFeatures As New DataView
		Dim dvwSetup As New DataView
		Dim row As DataRowView
		Dim col As DataColumn

		' The procedure's result is read as three tables: one room row, then setup types, then
		' features.
		Params.Add("@RoomID", SqlDbType.Int).Value = intRoomID

		Dim ds As DataSet = dbData.RetrieveDataset("tellera_RES_RoomInfo", Params)

		dvwBase.Table = ds.Tables(0)
		' Only the first row is used; with no rows, indexing throws, and with no Try here the
		' exception leaves the constructor.
		row = dvwBase(0)

		'Create New Table With Fields And Data
		Dim dt As New DataTable("Data")
		dt.Columns.Add("Field", Type.GetType("System.String"))
		dt.Columns.Add("Value", Type.GetType("System.String"))
		Dim dr As DataRow
		' Turns the single wide row into a two-column Field/Value list, one row per column. Known
		' columns get labels built from the user's room, building and size titles, and other
		' columns keep their own names. Example: a RoomType column becomes Field RoomTitleSingular
		' plus " Type", with the row's value as Value and a null shown as an empty string.
		For Each col In dvwBase.Table.Columns
			dr = dt.NewRow()
			Select Case col.ColumnName
				Case "Room"
					Me.Text = Variables.TELLERASettings.RoomTitleSingular & " (" & Functions.Nz(row(col.ColumnName), String.Empty).ToString() & ")"
					dr(0) = Variables.TELLERASettings.RoomTitleSingular
				Case "RoomName"
					dr(0) = Variables.TELLERASettings.RoomTitleSingular & " Name"
				Case "BuildingDescription"
					dr(0) = Variables.TELLERASettings.BuildingTitleSingular
				Case "RoomType"
					dr(0) = Variables.TELLERASettings.RoomTitleSingular & " Type"
				Case "Notes"
					strNotes = Functions.Nz(row(col.ColumnName), String.Empty).ToString()
					txtNotes.Text = strNotes
				Case "RoomURL"
					strRoomURL = Functions.Nz(row(col.ColumnName), String.Empty).ToString()
					txtRoomURL.Text = strRoomURL
				Case "BuildingURL"
					strBuildingURL = Functions.Nz(row(col.ColumnName), String.Empty).ToString()
					txtBuildingURL.Text = strBuildingURL
				Case "Size"
					dr(0) = Variables.TELLERASettings.RoomSizeTitle
				Case "DefaultSetupTypeID"
					intDefaultSetupTypeID = CType(row(col.ColumnName), Integer)
				Case Else
					dr(0) = col.ColumnName
			End Select
			' These four columns feed the text boxes and the default setup instead of the grid, so
			' they are left out of the list.
			If col.ColumnName <> "Notes" AndAlso col.ColumnName <> "RoomURL" AndAlso _
			 col.ColumnName <> "BuildingURL" AndAlso col.ColumnName <> "DefaultSetupTypeID" Then
				dr(1) = Functions.Nz(row(col.ColumnName), String.Empty).ToString()
				dt.Rows.Add(dr)
			End If
		Next

		Dim dvw As New DataView(dt)
		Me.dgvProperties.DataSource = dvw

		'Create DataView For Setup
		dvwSetup.Table = ds.Tables(1)
		' Sort names must match column names in the second and third tables exactly, or assigning
		' Sort throws.
		dvwSetup.Sort = "Setup Type"
		dgvSetup.DataSource = dvwSetup

		'Create DataView For Features
		dvwFeatures.Table = ds.Tables(2)
		dvwFeatures.Sort = "Feature"
		dgvFeatures.DataSource = dvwFeatures

		' The TextChanged handlers write these cached values back. They are set before each box is
		' filled above, so that write-back keeps the new text, and re-read here as the boxes return it.
		strNotes = txtNotes.Text
		strRoomURL = txtRoomURL.Text
		strBuildingURL = txtBuildingURL.Text

		'Get User defined fields.
		dgvUDFs.DataSource = LocalList.UserDefinedFields(Constants.ParentType.Room, intRoomID)
		TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)

	End Sub

	Private Sub ViewPDF()
		Try
			' With no selection the exception goes straight to the outer handler, which reports it
			' and writes nothing.
			If dgvImages.SelectedRows.Count = 0 Then
				Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			End If

			Me.Cursor = Cursors.WaitCursor

			' Every selected PDF row is written and opened; other rows are skipped.
			For Each dgrvRow As DataGridViewRow In dgvImages.SelectedRows
				If dgrvRow.Cells("FileExtension").Value = ".pdf" Then
					Try
						Dim strFileName As String = dgrvRow.Cells("Description").Value.ToString()
						' The Description becomes the file name, so characters not allowed in file
						' names are refused before any path is built.
						If strFileName.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then
							Throw New Exception("The description of the file contains characters that are not allowed in a file name.", Variables.TELLERAException)
						End If

						' TempFilePath is joined by plain concatenation and must already end with
						' a separator. Example: Description "Floor Plan" gives TempFilePath &
						' "Floor Plan.pdf".
						Dim pdfFile As String = Variables.TELLERAUser.TempFilePath + strFileName + ".pdf"

						'Delete the PDF file if it exists
						If System.IO.File.Exists(pdfFile) Then
							System.IO.File.Delete(pdfFile)
						End If

						Functions.ValidateFileAttachment(dgrvRow.Cells("Image").Value)

						'Write the File
						Dim writer As System.IO.FileStream = New System.IO.FileStream(pdfFile, IO.FileMode.CreateNew)
						writer.Write(dgrvRow.Cells("Image").Value, 0, CType(dgrvRow.Cells("Image").Value, Byte()).Length)
						writer.Close()

						'Now Open the PDF
						If System.IO.File.Exists(pdfFile) = True Then
							' A ProcessStartInfo holding a file path opens the file in the
							' application associated with .pdf.
							Dim ps As ProcessStartInfo = New ProcessStartInfo(pdfFile)
							ps.WindowStyle = ProcessWindowStyle.Normal
							Process.Start(ps)
						End If
					Catch ex As Exception
						' Rethrowing sends the error to the outer handler, which ends the loop, so
						' later selected PDFs are not opened.
						Throw ex
					End Try
				End If
			Next
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			' Restores the cursor after both success and failure.
			Me.Cursor = Cursors.Default
		End Try
	End Sub
#End Region

End Class
