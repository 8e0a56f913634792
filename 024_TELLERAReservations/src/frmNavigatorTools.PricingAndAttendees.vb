' Provides the helpers behind the navigator tools form's item, pricing, booking-change and
' attendee steps. They expand selected packages into rows of the shared selected-resources table,
' filter the available-items grid, show the pricing panels for a pricing method, build the
' time-change choices, check inputs, and load attendees from a stored procedure or a tab-separated
' file. Most routines read and write form-level state such as dvwResourcesSelected, dstSelections,
' dstAttendees and intRatePlanID, so what they produce depends on what earlier steps left there.
' Most also pass exceptions to ErrorHandler instead of rethrowing them, and several finish by
' calling EnableNext after changing controls.
Option Explicit On

Imports System.ComponentModel
Imports System.IO
Imports System.Web
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Outlook.Outlook
Imports ActiveReports.Export.Html.v6
Imports ActiveReports.Export.Pdf.v6
Imports ActiveReports.Export.Tiff.v6
Imports ActiveReports.Export.Text.v6
Imports ActiveReports.Export.Xls.v6
Imports ActiveReports.Document
Imports TELLERA.Common.Controls.DataGridView
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Reports
Imports TELLERA.AppFacadeTranslator.SecurityAreaHelper
Imports TELLERA.Kernel
Imports System.Linq
Imports TELLERA.AppFacadeTranslator
Imports List = TELLERA.Common.List

Partial Public Class frmNavigatorTools
	Inherits TELLERA.Common.BaseObjects.GenericForm


	''' <summary>
	''' Expands each package in dgvPackagesSelected into one row per item in the table behind
	''' dvwResourcesSelected. Each item's sub-item attachments are recorded in dstSelections, keyed
	''' by the new row's ID.
	''' </summary>
	Private Sub SetPackageResources()
		Try
			Dim blnUsePackagePricing As Boolean
			Dim drwResourcesSelectedNew As DataRow
			Dim objPackage As Configuration.Resource
			Dim intCurrentSequence As Integer
			Dim intCurrentID As Integer
			Dim objPackageRow As DataRow
			Dim dtbResourcesSelected As DataTable
			Dim dvwPackageItemAtachments As DataView
			Dim objItemAttachment As DataRowView

			' dstPackageSelections holds the attachment rows; without it no package rows are added
			' at all.
			If dstPackageSelections Is Nothing Then Exit Sub

			dvwPackageItemAtachments = New DataView(dstPackageSelections.Tables(0))
			dtbResourcesSelected = dvwResourcesSelected.Table

			' New rows continue after the highest existing Sequence and ID. For example, sequences
			' 1 to 3 and IDs 5 and 9 give a first new row with Sequence 4 and ID 10. On an empty
			' table both counters start at 0. The view is left sorted by ID descending.
			dvwResourcesSelected.Sort = "Sequence DESC"
			If dvwResourcesSelected.Count <> 0 Then
				intCurrentSequence = dvwResourcesSelected.Item(0)("Sequence") + 1
			End If

			dvwResourcesSelected.Sort = "ID DESC"
			If dvwResourcesSelected.Count <> 0 Then
				intCurrentID = dvwResourcesSelected.Item(0)("ID") + 1
			End If

			For Each dgrPackage As DataGridViewRow In dgvPackagesSelected.Rows
				objPackage = New Configuration.Resource

				objPackage.RatePlanID = intRatePlanID
				objPackage.RoomID = -1 ' Set to NULL does not work...
				' RatePlanID and RoomID are assigned before Load, so they are already set when
				' Load runs.
				objPackage.Load(dgrPackage.Cells("ID").Value)

				' Only items with a positive quantity are expanded, and they are taken in the
				' package's own Sequence order.
				objPackage.PackageItems.RowFilter = "Quantity > 0"
				objPackage.PackageItems.Sort = "Sequence"

				blnUsePackagePricing = objPackage.UsePackageItemPrice

				For Each drwResource As DataRowView In objPackage.PackageItems
					drwResourcesSelectedNew = dtbResourcesSelected.NewRow

					drwResourcesSelectedNew("Description") = drwResource("Resource")
					drwResourcesSelectedNew("OverrideDescription") = 0
					' The item quantity is multiplied by the package quantity in the grid. An item
					' with quantity 2 in a package selected 3 times becomes a row with quantity 6.
					drwResourcesSelectedNew("Quantity") = drwResource("Quantity") * dgrPackage.Cells("Quantity").Value

					drwResourcesSelectedNew("ResourceID") = drwResource("ID")
					drwResourcesSelectedNew("ID") = intCurrentID

					drwResourcesSelectedNew("Sequence") = intCurrentSequence
					drwResourcesSelectedNew("MaintainInventory") = drwResource("MaintainInventory")
					drwResourcesSelectedNew("ResourceBlockID") = intCategoryResourceBlockID
					drwResourcesSelectedNew("Internal") = drwResource("Internal")
					drwResourcesSelectedNew("Notes") = Nz(drwResource("Notes"), String.Empty)

					' Pricing columns are copied only for the item whose ID matches the package's
					' own ID, or for every item when the package uses item pricing. All other rows
					' keep the table's default values for these columns.
					If drwResource("ID") = dgrPackage.Cells("ID").Value OrElse blnUsePackagePricing Then
						drwResourcesSelectedNew("PricingMethodID") = drwResource("PricingMethodID")
						drwResourcesSelectedNew("DiscountPercent") = drwResource("DiscountPercent")
						drwResourcesSelectedNew("UnitPrice") = drwResource("Price")
						drwResourcesSelectedNew("MinimumCharge") = drwResource("MinimumCharge")
						drwResourcesSelectedNew("MaxCharge") = drwResource("MaxCharge")
						drwResourcesSelectedNew("FlatAmount") = drwResource("FlatAmount")
						drwResourcesSelectedNew("HalfDayPrice") = drwResource("HalfDayPrice")
						drwResourcesSelectedNew("FullDayPrice") = drwResource("FullDayPrice")
						drwResourcesSelectedNew("Hours") = drwResource("Hours")
					End If

					drwResourcesSelectedNew("PackageID") = objPackage.ID

					If drwResource("SubItemsExist") Then
						' The filter is rebuilt for each item, so the loop below sees only
						' attachments for this package and this resource.
						dvwPackageItemAtachments.RowFilter = "PackageID = " & objPackage.ID & " AND ResourceID = " & drwResource("ID")

						For Each objItemAttachment In dvwPackageItemAtachments
							objPackageRow = dstSelections.Tables(0).NewRow

							' SODID is the ID this item row is about to get. That is why
							' intCurrentID must not advance until the row has been added.
							objPackageRow("SODID") = intCurrentID
							objPackageRow("ItemID") = objItemAttachment("ItemID")

							dstSelections.Tables(0).Rows.Add(objPackageRow)
						Next

					End If

					dtbResourcesSelected.Rows.Add(drwResourcesSelectedNew)

					' Both counters advance once per item across all packages, so every row added
					' in this call gets its own Sequence and ID.
					intCurrentSequence += 1
					intCurrentID += 1
				Next
			Next

			' AcceptChanges marks the added rows and attachments as unchanged, so they are no
			' longer reported as new rows of this table.
			dvwResourcesSelected.Table.AcceptChanges()
			dstSelections.Tables(0).AcceptChanges()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

   ''' <summary>
   ''' Combines the base strFilter with the search box text on the available-items view, then
   ''' refreshes the grid's header and layout.
   ''' </summary>
   Private Sub SetFilter()
     Try
       Dim dvwResourcesAvailable As DataView = CType(dgvResourcesAvailable.DataSource, DataView)

       If txtSearch.Text <> String.Empty Then
         ' strFilter is wrapped in parentheses so that an OR inside it can't escape the AND.
         ' Single quotes are doubled for the filter syntax, [ and ] are bracketed, and a typed
         ' * or % splits the text into parts that must each appear.
         dvwResourcesAvailable.RowFilter = "(" & strFilter & ")" & " AND " & LikeFilter("Description", txtSearch.Text)
       Else
         dvwResourcesAvailable.RowFilter = strFilter
       End If

       ' Rows.Count is read after the filter is applied, so the header shows how many items match.
       dgvResourcesAvailable.Columns(0).HeaderText = "Items (" & dgvResourcesAvailable.Rows.Count & ")"
       ' The first column is auto-sized only while ColumnsSaved is False.
       If dgvResourcesAvailable.ColumnsSaved = False Then dgvResourcesAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
       dgvResourcesAvailable.ClearSelection()
     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Hides all four room pricing panels, then shows and stacks only the ones for the selected
   ''' method. A method not listed below leaves every panel hidden.
   ''' </summary>
   Private Sub SetRoomPricing()
     Dim intPricingMethodID As Integer

     Try
       pnlUnitPriceRoom.Visible = False
       pnlHoursRoom.Visible = False
       pnlHourlyPriceRoom.Visible = False
       pnlHalfDayFullDayPriceRoom.Visible = False

       intPricingMethodID = cboPricingMethodRoom.SelectedValue

       Select Case intPricingMethodID
         Case PricingMethod.FlatAmount
           pnlUnitPriceRoom.Visible = True
           lblPriceRoom.Text = "Unit Price:"
         Case PricingMethod.Discount, PricingMethod.MinimumCharge, PricingMethod.MaxCharge
           pnlUnitPriceRoom.Visible = True
           pnlHourlyPriceRoom.Visible = True
           lblPriceRoom.Text = "Hourly Price:"
           ' The hourly panel is placed directly below the unit price panel.
           pnlHourlyPriceRoom.Top = pnlUnitPriceRoom.Top + pnlUnitPriceRoom.Height
         Case PricingMethod.HourlyAdjustable
           pnlUnitPriceRoom.Visible = True
           pnlHourlyPriceRoom.Visible = True
           pnlHoursRoom.Visible = True
           lblPriceRoom.Text = "Hourly Price:"
           pnlHourlyPriceRoom.Top = pnlUnitPriceRoom.Top + pnlUnitPriceRoom.Height
           ' Places the hours panel so that its bottom lines up with the hourly panel's bottom.
           ' For example, an hourly panel at top 40 with height 30 and an hours panel of height 20
           ' gives a top of 50, so both bottoms are at 70.
           pnlHoursRoom.Top = pnlHourlyPriceRoom.Top + (pnlHourlyPriceRoom.Height - pnlHoursRoom.Height)
         Case PricingMethod.HalfDayFullDay, PricingMethod.HalfDayFullDayMin, PricingMethod.HalfDayFullDayMax
           pnlHalfDayFullDayPriceRoom.Visible = True
           pnlHoursRoom.Visible = True
           pnlHoursRoom.Top = pnlHalfDayFullDayPriceRoom.Top + pnlHalfDayFullDayPriceRoom.Height
       End Select
     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Shows the temporary description box when any selected available row has OverrideDescription
   ''' set. Otherwise the box is hidden and cleared so earlier text is not carried over.
   ''' </summary>
   Private Sub SetTempResourceDescription()
     Dim blnDescriptionSelected As Boolean

     Try
       If dgvResourcesAvailable.SelectedRows.Count = 0 Then
         lblTempResourceDescription.Visible = False
         txtTempResourceDescription.Visible = False
         txtTempResourceDescription.Text = String.Empty
       Else
         For Each dgrResource As DataGridViewRow In dgvResourcesAvailable.SelectedRows
           If dgrResource.Cells("OverrideDescription").Value Then
             blnDescriptionSelected = True
             Exit For
           End If
         Next

         If blnDescriptionSelected Then
           lblTempResourceDescription.Visible = True
           txtTempResourceDescription.Visible = True

           ' Focus moves to the box only for a single selection.
           If dgvResourcesAvailable.SelectedRows.Count = 1 Then txtTempResourceDescription.Focus()
         Else
           lblTempResourceDescription.Visible = False
           txtTempResourceDescription.Visible = False
           txtTempResourceDescription.Text = String.Empty
         End If
       End If
     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Builds a fresh, local list of booking time-change choices for a combo box, each pairing a
   ''' caption with a TimeChangeType ID.
   ''' </summary>
   Private Function TimeChangeTypes() As DataView
     Dim dtbSource As DataTable = New DataTable("Data")
     Dim dvwReturn As DataView = New DataView
     Dim drwType As DataRow

     dtbSource.Columns.Add("Description", Type.GetType("System.String"))
     dtbSource.Columns.Add("ID", Type.GetType("System.Int32"))

     drwType = dtbSource.NewRow
     drwType(0) = "(no changes)"
     drwType(1) = TimeChangeType.NoChange
     dtbSource.Rows.Add(drwType)

     drwType = dtbSource.NewRow
     drwType(0) = "Reschedule Booking Later"
     drwType(1) = TimeChangeType.MoveAllForward
     dtbSource.Rows.Add(drwType)

     drwType = dtbSource.NewRow
     drwType(0) = "Reschedule Booking Earlier"
     drwType(1) = TimeChangeType.MoveAllBackward
     dtbSource.Rows.Add(drwType)

     ' The specific-time choice here and the setup/teardown choice below are offered only when
     ' both blnPAMID and blnVCKeepTogether are False.
     If Not blnPAMID AndAlso Not blnVCKeepTogether Then
       drwType = dtbSource.NewRow
       drwType(0) = "Reschedule Booking To Specific Time"
       drwType(1) = TimeChangeType.MoveSpecific
       dtbSource.Rows.Add(drwType)
     End If

     drwType = dtbSource.NewRow
     drwType(0) = "Start Booking Later"
     drwType(1) = TimeChangeType.MoveStartTimeForward
     dtbSource.Rows.Add(drwType)

     drwType = dtbSource.NewRow
     drwType(0) = "Start Booking Earlier"
     drwType(1) = TimeChangeType.MoveStartTimeBackward
     dtbSource.Rows.Add(drwType)

     drwType = dtbSource.NewRow
     drwType(0) = "End Booking Later"
     drwType(1) = TimeChangeType.MoveEndTimeForward
     dtbSource.Rows.Add(drwType)

     drwType = dtbSource.NewRow
     drwType(0) = "End Booking Earlier"
     drwType(1) = TimeChangeType.MoveEndTimeBackward
     dtbSource.Rows.Add(drwType)

     If Not blnPAMID AndAlso Not blnVCKeepTogether Then
       drwType = dtbSource.NewRow
       drwType(0) = "Set Setup/Teardown"
       drwType(1) = TimeChangeType.SetSetupTeardown
       dtbSource.Rows.Add(drwType)
     End If

     dvwReturn.Table = dtbSource
     ' The view is sorted by caption, so the display order differs from the order the rows are
     ' added. The next lines make the view read-only.
     dvwReturn.Sort = "Description"
     dvwReturn.AllowNew = False
     dvwReturn.AllowDelete = False

     Return dvwReturn
   End Function

   ''' <summary>
   ''' Returns True only when the text is numeric and tblReservation has a row with that ID.
   ''' </summary>
   Private Function VerifyMoveBookingReservation() As Boolean
     Dim objDal As New DataAccessComponent
     objDal.ParameterCollection()

     Try

       If txtMoveBookingExistingReservation.Text = String.Empty OrElse Not IsNumeric(txtMoveBookingExistingReservation.Text) Then
         Return False
       End If

       Dim drReader = objDal.ExecuteReader("SELECT ID FROM tblReservation WHERE ID = " & txtMoveBookingExistingReservation.Text)

       ' Read returns True when the query produced at least one row.
       Dim result = drReader.Read()
       drReader.Close()

       Return result

     Catch ex As Exception
       ' After ErrorHandler the function ends without a Return, so it yields False.
       ErrorHandler(ex)
     Finally
       ' Finally also runs after the early Return False, so the data component is disposed on
       ' every path.
       objDal.Dispose()
       objDal = Nothing
     End Try
   End Function

   ''' <summary>
   ''' Rejects a selection that contains the same column-9 value twice, unless the repeated row's
   ''' column 10 is "CAT" or "RSO". The offending row is deselected and the grid focused before the
   ''' error is raised.
   ''' </summary>
   Private Function VerifyCopyBookingDetailCategories() As Boolean
     Dim strResourceType As String
     Dim alIDs As ArrayList

     Try
       alIDs = New ArrayList
       For Each dgrDetail As DataGridViewRow In dgvCopyBookingDetails.SelectedRows
         ' The check runs before Add, so the first row with a given value always passes and only a
         ' repeat is tested.
         If alIDs.Contains(dgrDetail.Cells(9).Value) Then
           strResourceType = dgrDetail.Cells(10).Value.ToString

           If strResourceType <> "CAT" AndAlso strResourceType <> "RSO" Then
             dgrDetail.Selected = False
             dgvCopyBookingDetails.Focus()
             Throw New Exception("Only 1 '" & dgrDetail.Cells(2).Value & "' may be selected to copy.", TELLERAException)
           End If
         End If
         alIDs.Add(dgrDetail.Cells(9).Value)
       Next

       Return True

     Catch ex As Exception
       ' The thrown message goes to ErrorHandler and the function then returns False.
       ErrorHandler(ex)
     End Try
   End Function

   ''' <summary>
   ''' Loads the attendee dataset once and reuses it on later calls. Every view returned shares the
   ''' same table and therefore the same rows.
   ''' </summary>
   Private Function Attendees(blnVisitor As Boolean) As DataView
     Dim dvwReturn As New DataView
     Dim objDac As DataAccessComponent

     If dstAttendees Is Nothing Then
       objDac = New DataAccessComponent
       dstAttendees = objDac.RetrieveDataset("tellera_RES_NavigatorTools_Attendees")

       objDac.Dispose()
       objDac = Nothing
     End If

     For Each col As DataColumn In dstAttendees.Tables(0).Columns
       ' Columns are mapped as XML attributes, and Visitor's default is reset on every call. New
       ' rows therefore default to the blnVisitor value of the most recent call.
       col.ColumnMapping = MappingType.Attribute

       If col.ColumnName = "Visitor" Then col.DefaultValue = blnVisitor
     Next

     dstAttendees.Tables(0).TableName = "Table"
     dvwReturn.Table = dstAttendees.Tables(0)
     Return dvwReturn
   End Function

   ''' <summary>
   ''' Sends the reservation discount, the notes, the user and the selected service orders to the
   ''' stored procedure in one call.
   ''' </summary>
   Private Sub ApplyReservationDiscount()
     Dim objDal As DataAccessComponent
     Dim prmParameters As SqlClient.SqlParameterCollection
     Try
       objDal = New DataAccessComponent

       prmParameters = objDal.ParameterCollection()

       prmParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
       prmParameters.Add("@ReservationDiscount", SqlDbType.Real).Value = numReservationDiscount.Value
       prmParameters.Add("@Notes", SqlDbType.NVarChar).Value = txtReservationDiscountNotes.Text
       ' The service orders are passed as one XML string built from the grid's selected rows.
       prmParameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = GetReservationDiscountServiceOrders()
       prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

       objDal.Execute("tellera_RES_NavigatorTools_ApplyReservationDiscount", prmParameters)

     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Builds XML with one Data element per selected row, carrying an ID attribute, under a
   ''' ServiceOrders root, as in &lt;ServiceOrders&gt;&lt;Data ID="12" /&gt;&lt;/ServiceOrders&gt;.
   ''' </summary>
   Private Function GetReservationDiscountServiceOrders() As String
     Dim dstServiceOrders As New DataSet("ServiceOrders")
     Dim drwServiceOrder As DataRow

     dstServiceOrders.Tables.Add("Data")
     dstServiceOrders.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

     For Each dgrServiceOrderDetail As DataGridViewRow In dgvReservationDiscountBookingDetails.SelectedRows
       drwServiceOrder = dstServiceOrders.Tables("Data").NewRow
       ' The ID comes from the cell whose index equals the grid's ColumnsVisible value.
       drwServiceOrder("ID") = dgrServiceOrderDetail.Cells(dgvReservationDiscountBookingDetails.ColumnsVisible).Value
       dstServiceOrders.Tables("Data").Rows.Add(drwServiceOrder)
     Next

     Return dstServiceOrders.GetXml
   End Function

   ''' <summary>
   ''' Opens the details dialog for the selected resource row. On OK, the edits are accepted and
   ''' SetResources redraws the list.
   ''' </summary>
   Private Sub SetResourceDetails()
     Dim frmResourceDetails As frmNavigatorToolsResourceDetails

     Try
       frmResourceDetails = New frmNavigatorToolsResourceDetails(dgvResourcesSelected.RowSelected, intCategoryType)
       frmResourceDetails.AllowNotesEdit = blnAllowNotesEdit

       If frmResourceDetails.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
         dvwResourcesSelected.Table.AcceptChanges()
         SetResources()
       End If

       ' The dialog is disposed whatever the result, but not when an exception is raised before
       ' this line.
       frmResourceDetails.Dispose()

     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Fetches pricing for the category selected in the grid that belongs to the current tool,
   ''' together with the form's rate plan. Any other tool mode leaves the category at 0.
   ''' </summary>
   Private Function ResourcePricing() As DataView
     Dim objDac As DataAccessComponent
     Dim prmParameters As SqlClient.SqlParameterCollection
     Dim intCategoryID As Int32

     objDac = New DataAccessComponent

     prmParameters = objDac.ParameterCollection

     Select Case intToolMode
       Case Tool.AddBookingDetails
         intCategoryID = dgvAddBookingDetailCategories.RowSelected.Cells(1).Value
       Case Tool.AddItem
         intCategoryID = dgvAddItemCategories.RowSelected.Cells(1).Value
     End Select

     prmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
     prmParameters.Add("@RatePlanID", SqlDbType.Int).Value = intRatePlanID

     ' Assigning to the function name sets the value returned once cleanup finishes.
     ResourcePricing = objDac.Retrieve("tellera_RES_ResourcePricing", prmParameters)

     objDac.Dispose()
     objDac = Nothing
     prmParameters = Nothing
   End Function

   ''' <summary>
   ''' The label uses the configured singular area or building title, or "View:" for the hybrid
   ''' view.
   ''' </summary>
   Private Sub SetBuildingLabel()
     Try
       Select Case cboBuilding.BuildingViewType
         Case BuildingViewType.AreaView
           lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
         Case BuildingViewType.BuildingView
           lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
         Case BuildingViewType.HybridView
           lblBuilding.Text = "View:"
       End Select
     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Rebinds the floor list to the selected building while trying to keep the current floor.
   ''' </summary>
   Private Sub SetFloors()
     Dim intFloorID As Integer

     Try
       intFloorID = cboFloor.SelectedValue

       cboFloor.DataSource = List.Floors(False, True, cboBuilding.SelectedValue)

       cboFloor.SelectedValue = intFloorID
       ' When CheckValueSelected reports Constants.EMSIDNothing after rebinding, the selection is
       ' set to -1.
       If cboFloor.CheckValueSelected() = Constants.EMSIDNothing Then cboFloor.SelectedValue = -1
     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Enables the reconfirm date only for a status whose ReconfirmDate is not zero, and shows the
   ''' cancel panel only for cancelled statuses.
   ''' </summary>
   Private Sub SetChangeBookingStatus()
     Dim drvStatus As DataRowView

     Try
       If Not cboChangeBookingStatus.CheckValueSelected = Constants.EMSIDNothing Then
         drvStatus = cboChangeBookingStatus.SelectedItem

         If drvStatus IsNot Nothing Then
           If Not drvStatus.Item("ReconfirmDate") = 0 Then
             calChangeBookingReconfirmDate.Enabled = True
             lblChangeBookingReconfirmDate.Enabled = True
           Else
             ' Resetting to Date.MinValue clears the reconfirm date when the new status does not
             ' use one.
             calChangeBookingReconfirmDate.DateSelected = Date.MinValue
             calChangeBookingReconfirmDate.Enabled = False
             lblChangeBookingReconfirmDate.Enabled = False
           End If

           If drvStatus("StatusTypeID") = StatusType.Cancelled Then
             pnlStatusCancel.Visible = True
           Else
             ' Leaving a cancelled status clears the cancelled-by and reason fields so they are
             ' not kept.
             txtCanceledBy.Text = String.Empty
             txtCancelReason.Text = String.Empty
             pnlStatusCancel.Visible = False
           End If

         End If

       Else
         ' With no status selected, the reconfirm date is reset and disabled, just as for a status
         ' without ReconfirmDate.
         calChangeBookingReconfirmDate.DateSelected = Date.MinValue
         calChangeBookingReconfirmDate.Enabled = False
         lblChangeBookingReconfirmDate.Enabled = False
       End If

       EnableNext()

     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   Private Sub SetSetupType()
     Try

       ' The capacity and update options are enabled only when a setup type is selected and its
       ' value is not -1.
       If cboSetupType.CheckValueSelected() = Constants.EMSIDNothing OrElse cboSetupType.SelectedValue = -1 Then
         lblCapacity.Enabled = False
         txtCapacity.Enabled = False
         chkUpdateBookingsSetupType.Enabled = False
         chkUpdateBookingsSetupCount.Enabled = False
       Else
         lblCapacity.Enabled = True
         txtCapacity.Enabled = True
         chkUpdateBookingsSetupType.Enabled = True
         chkUpdateBookingsSetupCount.Enabled = True
       End If

       EnableNext()

     Catch ex As Exception
       ErrorHandler(ex)
     End Try
   End Sub

   ''' <summary>
   ''' Reads a chosen text file line by line, with tab-separated fields in this fixed order: Name,
   ''' Company Name, Email Address, Phone, Notes, Visitor, CheckedIn. Each line becomes an attendee
   ''' row.
   ''' </summary>
   Private Sub ImportAttendees()
     Dim objReader As StreamReader = Nothing
     Dim dvwAttendees As DataView
     Dim drwAttendee As DataRow
     Dim strAttendee As String
     Dim intFieldIndex As Integer

     Try
       If opnAttendees.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
         dvwAttendees = CType(dgvAttendees.DataSource, DataView)

         objReader = My.Computer.FileSystem.OpenTextFileReader(opnAttendees.FileName)
         strAttendee = objReader.ReadLine

         Do While Not strAttendee Is Nothing
           drwAttendee = dvwAttendees.Table.NewRow
           intFieldIndex = 0

           ' CType turns the one-character tab string into a Char array for Split. Fields past the
           ' seventh are ignored, and missing trailing fields keep the column defaults.
           For Each attendeeDetail As String In strAttendee.Split(CType(vbTab, Char()))
             Select Case intFieldIndex
               Case 0
                 drwAttendee("Name") = attendeeDetail
               Case 1
                 drwAttendee("Company Name") = attendeeDetail
               Case 2
                 drwAttendee("Email Address") = attendeeDetail
               Case 3
                 drwAttendee("Phone") = attendeeDetail
               Case 4
                 drwAttendee("Notes") = attendeeDetail
               Case 5
                 drwAttendee("Visitor") = attendeeDetail
               Case 6
                 drwAttendee("CheckedIn") = attendeeDetail
             End Select

             intFieldIndex += 1
           Next

           ' Lines with an empty Name, including blank lines, are dropped instead of added.
           If Nz(drwAttendee("Name"), String.Empty) <> String.Empty Then dvwAttendees.Table.Rows.Add(drwAttendee)
           strAttendee = objReader.ReadLine
         Loop

         ' Imported rows are accepted at once, so they are not reported as new rows.
         dvwAttendees.Table.AcceptChanges()
       End If

       EnableNext()

     Catch ex As Exception
       ErrorHandler(ex)
     Finally
       ' The reader is closed in Finally, so the file is released even when a line fails to
       ' import.
       If objReader IsNot Nothing Then
         objReader.Close()
         objReader.Dispose()
       End If
     End Try
   End Sub

 End Class
