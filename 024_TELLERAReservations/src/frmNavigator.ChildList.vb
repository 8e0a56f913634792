' Fills the navigator's child grid with the rows below a selected tree node, such as a
' reservation's bookings, a booking's service orders or a service order's detail lines.
' FillChildList picks the data view and the column settings for the node type, saves the previous
' grid layout, rebuilds the columns and applies the stored layout. It then calls SetChildGrid,
' which adds a status icon to each row and, for some service order categories, a price text.
' SetChildGrid opens a grid update that FillChildList closes, so the two must run in that order.
' Both share the gvData view, the grdChildren control and the form's list type and save flags.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Printing
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Data.DataHandler
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.TELLERAEnumerations
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.QueryRequestDtos

Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Fields "

#End Region

#Region " Private Functions "


    ''' <summary>
    ''' Rebuilds the child grid for treNode; the columns are only regenerated when the node is not a
    ''' ServiceOrderDetailNode, otherwise the grid keeps its current columns and only the header,
    ''' menu and buttons are refreshed.
    ''' </summary>
    Private Sub FillChildList(ByVal treNode As NavigatorNode)
        ' Static, so it keeps its value between calls and holds the list type of the last call
        ' that rebuilt the list; grouping is carried over only when the new list type matches it.
        Static intLastListType As NavigatorListType
        Try

            ' For reservations, which can load many rows, painting of the form is suspended with
            ' WM_SETREDRAW and a wait cursor is shown; the Finally block undoes this under the
            ' same condition.
            If blnInitialFormLoad = False AndAlso TypeOf treNode Is ReservationNode Then
                Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                SendMessage(Me.Handle, WM_SETREDRAW, 0, 0)
            End If

            Dim dvwSource As DataView = Nothing
            ' Settings common to every list type: user date and time formats, multi-row selection
            ' and a blank caption for the Pic icon column.
            Dim dxgGridSettings As New DXGridSettings
            Dim intListType As NavigatorListType
            Dim intColumnsVisible As Integer
            With dxgGridSettings
                .DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
                .TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
                .MultiSelect = True
                .Captions.Add(New DXGridCaption("Pic", " "))
            End With

            ' A reservation lists its bookings; the numbers passed to DateColumns, TimeColumns,
            ' DateTimeColumns and HiddenColumns are column positions in the bookings view.
            If TypeOf treNode Is ReservationNode Then
                dvwSource = DirectCast(treNode, ReservationNode).GetBookings
                intListType = 0
                intColumnsVisible = 13

                With dxgGridSettings
                    .Captions.Add(New DXGridCaption("EventColor", " "))
                    .Captions.Add(New DXGridCaption("Building", TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular))
                    .Captions.Add(New DXGridCaption("Room", TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular))
                    .DateColumns.Add(2)
                    .TimeColumns.Add(3)
                    .TimeColumns.Add(4)
                    .DateTimeColumns.Add(11)

                    ' Column 5 is hidden when the system setting does not allow multiple time
                    ' zones, and column 11 when this reservation does not use them.
                    If TELLERA.Common.Globals.Variables.TELLERASettings.MultipleTimeZones = False Then
                        .HiddenColumns.Add(5)
                    End If

                    If DirectCast(treNode, ReservationNode).MultipleTimeZones = False Then
                        .HiddenColumns.Add(11)
                    End If

                    ' Column 12 stays visible only when the VideoConference license exists and
                    ' this reservation has video conferencing; either one missing hides it.
                    If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.VideoConference) = False OrElse DirectCast(treNode, ReservationNode).VideoConference = False Then
                        .HiddenColumns.Add(12)
                    End If
                End With

                ' Booking lists can be printed and the select button is relabelled to open
                ' details.
                btnChildPrint.Visible = True
                btnSelectInTree.Visible = True
                btnSelectInTree.Text = "Detail&s"
            End If

            ' A booking lists its service orders; two more columns are visible with the
            ' ItemReservations license, 7 rather than 5.
            If TypeOf treNode Is BookingNode Then
                dvwSource = DirectCast(treNode, BookingNode).GetServiceOrders
                intListType = 1

                If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.ItemReservations) Then
                    intColumnsVisible = 7
                Else
                    intColumnsVisible = 5
                End If

                With dxgGridSettings
                    .TimeColumns.Add(3)
                    .TimeColumns.Add(4)
                End With

                btnChildPrint.Visible = True
                btnSelectInTree.Visible = True
                btnSelectInTree.Text = "Items"
            End If

            ' A service order lists its detail lines, and the visible column count and date or
            ' time columns depend on its category; a category not listed here leaves the count at
            ' zero.
            If TypeOf treNode Is ServiceOrderNode Then
                dvwSource = DirectCast(treNode, ServiceOrderNode).GetServiceOrderDetails
                intListType = 2
                Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                    Case CategoryType.Catering
                        intColumnsVisible = 4
                        dxgGridSettings.DateColumns.Add(2)
                    Case CategoryType.Employee, CategoryType.Labor
                        intColumnsVisible = 5
                        dxgGridSettings.TimeColumns.Add(1)
                        dxgGridSettings.TimeColumns.Add(2)
                    Case CategoryType.Equipment, CategoryType.Miscellaneous, CategoryType.Security
                        ' Equipment, miscellaneous and security orders show one more column, 8
                        ' instead of 7, when selections exist.
                        If DirectCast(treNode, ServiceOrderNode).SelectionsExist Then
                            intColumnsVisible = 8
                        Else
                            intColumnsVisible = 7
                        End If
                    Case CategoryType.GuestRoom
                        intColumnsVisible = 6
                    Case CategoryType.Transportation
                        intColumnsVisible = 4
                End Select

                ' Detail lines cannot be printed or opened from the grid, so both buttons are
                ' hidden.
                btnChildPrint.Visible = False
                btnSelectInTree.Visible = False

            End If

            ' Recorded before any rebuild, so the grid node is updated even when the columns are
            ' kept.
            treChildGridNode = treNode

            dxgGridSettings.ColumnsVisible = intColumnsVisible
            dxgGridSettings.GroupBrowseListType = intListType

            'need to get the currently grouped columns before changing the datasource
            Dim lstGridGroupByFields As New List(Of Integer)
            ' Grouped column handles are read before the columns are cleared. They are kept only
            ' when the list type matches the previous call that rebuilt the list, because they are
            ' reapplied by position to the newly generated columns.
            If intListType = intLastListType Then
                If gvData.GroupedColumns.Count > 0 Then
                    For i As Integer = 0 To gvData.GroupedColumns.Count - 1
                        lstGridGroupByFields.Add(gvData.GroupedColumns(i).ColumnHandle)
                    Next
                End If
            End If

            ' Detail nodes do not take part in the grouping comparison, since their list is not
            ' rebuilt.
            If Not TypeOf treNode Is ServiceOrderDetailNode Then intLastListType = intListType

            ' The layout of the list being replaced is saved under its own list type before its
            ' columns are cleared; the save flag is cleared below while the columns are rebuilt,
            ' so this runs only when the flag has been set again after a rebuild.
            If intPreviousListType <> NavigatorListType.Null AndAlso blnSaveGridView Then
                TELLERA.Common.Controls.Variables.TELLERAGridSettings.Save(Me, gvData, String.Empty, intPreviousListType, Nothing)
            End If

            If Not TypeOf treNode Is ServiceOrderDetailNode Then
                ' Handlers are removed first so that clearing and regenerating the columns does
                ' not raise the column change handler.
                RemoveHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
                RemoveHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
                blnSaveGridView = False
                gvData.Columns.Clear()
                gvData.GroupSummary.Clear()

                ' Guest room details are reordered in the underlying table so the attendee columns
                ' come first, and each one is renamed to its configured caption unless a column
                ' with that name already exists, which would make the rename fail.
                If TypeOf treNode Is ServiceOrderNode Then
                    Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                        Case CategoryType.GuestRoom
                            Try
                                ' The renames change the shared table, so a later call on the same
                                ' table may not find the original names; any exception ends the
                                ' reordering at that step and is ignored, keeping the moves made
                                ' so far.
                                dvwSource.Table.Columns("Name").SetOrdinal(0)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeName) = False Then
                                    dvwSource.Table.Columns("Name").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeName
                                End If
                                dvwSource.Table.Columns("Company Name").SetOrdinal(1)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeCompanyName) = False Then
                                    dvwSource.Table.Columns("Company Name").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeCompanyName
                                End If
                                dvwSource.Table.Columns("Phone").SetOrdinal(2)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeePhone) = False Then
                                    dvwSource.Table.Columns("Phone").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeePhone
                                End If
                                dvwSource.Table.Columns("Email Address").SetOrdinal(3)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeEmailAddress) = False Then
                                    dvwSource.Table.Columns("Email Address").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeEmailAddress
                                End If
                                dvwSource.Table.Columns("Visitor").SetOrdinal(4)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeVisitor) = False Then
                                    dvwSource.Table.Columns("Visitor").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeVisitor
                                End If
                                dvwSource.Table.Columns("Notes").SetOrdinal(5)
                                If dvwSource.Table.Columns.Contains(TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeNotes) = False Then
                                    dvwSource.Table.Columns("Notes").ColumnName = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeNotes
                                End If
                                dvwSource.Table.Columns("Attended").SetOrdinal(6)

                            Catch ex As Exception

                            End Try

                    End Select
                End If

                ' Clearing the data source first makes the grid rebind even when the same view is
                ' returned, and since the columns were cleared it generates them from the view.
                grdChildren.DataSource = Nothing
                grdChildren.DataSource = dvwSource

                ' With no columns there is nothing to format; the handlers removed above stay
                ' removed, the previous list type is not updated and the Finally block still
                ' restores painting.
                If gvData.Columns.Count = 0 Then
                    Exit Sub
                End If

                ' The record count summary goes on the third column for the ReservationBuilding
                ' list type and on the second column for the others.
                If intListType = NavigatorListType.ReservationBuilding Then
                    gvData.Columns(2).SummaryItem.SetSummary(SummaryItemType.Count, "{0} Records")
                Else
                    gvData.Columns(1).SummaryItem.SetSummary(SummaryItemType.Count, "{0} Records")
                End If

                ' Default captions, formats and hidden columns are applied first, then SetGrid
                ' applies the stored layout looked up by the same list type that Save uses.
                TELLERA.Common.BaseObjects.Functions.SetGridView(gvData, dxgGridSettings)

                TELLERA.Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, gvData, String.Empty, intListType, Nothing)

                ' SetChildGrid begins a grid update, and the EndUpdate that follows closes it, so
                ' the two calls must stay together and in this order.
                SetChildGrid(treNode)
                gvData.EndUpdate()
                ' The handlers are added back only after the layout is in place, so applying the
                ' stored layout is not handled as a user change.
                AddHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
                AddHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged

                ' Grouping is restored by the column positions read earlier; for example, a list
                ' grouped by column 3 regroups by column 3 of the regenerated columns.
                For Each mem As Integer In lstGridGroupByFields
                    gvData.Columns(mem).Group()
                Next
                If lstGridGroupByFields.Count > 0 Then gvData.ExpandAllGroups()

                ' Becomes the type saved on the next call, once this list is replaced.
                intPreviousListType = intListType
            End If

            ' The header, menu and buttons follow the tree's selected node, which may differ from
            ' the node shown in the grid.
            SetHeader(treSelectedNode)
            SetContextMenu(treSelectedNode)
            SetChildButtons()

            gvData.ClearSelection()

            ' For video conference reservations the user setting can group the bookings by UTC
            ' start date; this applies after any restored grouping.
            If TypeOf treNode Is ReservationNode Then
                If DirectCast(treNode, ReservationNode).VideoConference AndAlso TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorGroupByUTCDate Then
                    gvData.Columns("UTC Start").Group()
                    gvData.ExpandAllGroups()
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restores painting, repaints the form and its children and resets the cursor,
            ' matching the condition that suspended them.
            If blnInitialFormLoad = False AndAlso TypeOf treNode Is ReservationNode Then
                SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)
                Me.Invalidate(True)
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Application.DoEvents()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the status icon to each row of the child grid and, for priced service order categories,
    ''' a readable price text; it must run after the columns are generated and starts a grid update
    ''' that the caller ends.
    ''' </summary>
    Private Sub SetChildGrid(ByVal treNode As NavigatorNode)
        Try
            gvData.BeginUpdate()
            ' A new image combo editor and image collection are created on each call; each item's
            ' value and image index match the order the images are added, so the value stored in
            ' Pic selects the icon.
            Dim rip As RepositoryItemImageComboBox = TryCast(grdChildren.RepositoryItems.Add("ImageComboBoxEdit"), RepositoryItemImageComboBox)
            Dim ic As DevExpress.Utils.ImageCollection = New DevExpress.Utils.ImageCollection()
            ic.ImageSize = New System.Drawing.Size(16, 16)

            ' Reservations use eight icons: the first four for current rows and the last four, the
            ' disabled variants, for rows dated before today's offset date.
            If TypeOf treNode Is ReservationNode Then
                ic.AddImage(imgFolderClosed)
                ic.AddImage(imgFolderClosedSO)
                ic.AddImage(imgFolderClosedCancelled)
                ic.AddImage(imgFolderClosedDeleted)
                ic.AddImage(imgFolderClosedDisabled)
                ic.AddImage(imgFolderClosedSODisabled)
                ic.AddImage(imgFolderClosedCancelledDisabled)
                ic.AddImage(imgFolderClosedDeletedDisabled)
                rip.SmallImages = ic
                rip.Items.Add(New ImageComboBoxItem("FolderClosed", 0, 0))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedSO", 1, 1))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedCancelled", 2, 2))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDeleted", 3, 3))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDisabled", 4, 4))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedSODisabled", 5, 5))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedCancelledDisabled", 6, 6))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDeletedDisabled", 7, 7))
            ElseIf TypeOf treNode Is BookingNode Then
                ic.AddImage(imgFolderClosed)
                ic.AddImage(imgFolderClosedCancelled)
                ic.AddImage(imgFolderClosedDeleted)
                ic.AddImage(imgFolderClosedDisabled)
                ic.AddImage(imgFolderClosedCancelledDisabled)
                ic.AddImage(imgFolderClosedDeletedDisabled)
                rip.SmallImages = ic
                rip.Items.Add(New ImageComboBoxItem("FolderClosed", 0, 0))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedCancelled", 1, 1))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDeleted", 2, 2))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDisabled", 3, 3))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedCancelledDisabled", 4, 4))
                rip.Items.Add(New ImageComboBoxItem("FolderClosedDeletedDisabled", 5, 5))
            ElseIf TypeOf treNode Is ServiceOrderNode Then
                ic.AddImage(imgItem)
                ic.AddImage(imgItemDeleted)
                rip.SmallImages = ic
                rip.Items.Add(New ImageComboBoxItem("Item", 0, 0))
                rip.Items.Add(New ImageComboBoxItem("ItemDeleted", 1, 1))
            End If

            ' The Pic column shows the icon centred in a narrow 24 pixel column, with the editor
            ' button shown only while editing.
            rip.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            gvData.Columns("Pic").ColumnEdit = rip
            gvData.Columns("Pic").ShowButtonMode = ShowButtonModeEnum.ShowOnlyInEditor

            gvData.Columns("Pic").Width = 24

            If TypeOf treNode Is ReservationNode Then
                gvData.Columns("EventColor").Width = 30
            End If


            'This is the code that adds the pic
            Dim intPic As Integer
            Dim row As DataRowView
            Dim strPrice, strUnitPrice, strHalfDayPrice, strFullDayPrice, strMinimumCharge, strMaxCharge, strFlatAmount, strDiscountPercent As String
            Dim blnDiscountExists, blnFlatAmountExists, blnMinimumChargeExists, blnMaxChargeExists As Boolean
            Dim blnPriceExists As Boolean
            row = Nothing

            strPrice = String.Empty
            ' Icons are chosen per visible grid row, in grid row order, not by position in the
            ' data view.
            For i As Integer = 0 To gvData.RowCount - 1
                row = CType(gvData.GetRow(i), DataRowView)
                If TypeOf treNode Is ReservationNode Then
                    ' For a booking row the order of checks is deleted, then a StatusTypeID of
                    ' -12, then any service orders; for example, a row dated after today, not
                    ' deleted, with another status and 2 service orders gets 1, FolderClosedSO,
                    ' and the same row dated before today gets 5.
                    If row("Date") < TELLERA.Common.Functions.GetTodayOffSet() Then
                        If row("Deleted") <> 0 Then
                            intPic = 7
                        ElseIf CType(row("StatusTypeID"), Integer) = -12 Then
                            intPic = 6
                        ElseIf row("ServiceOrders") <> 0 Then
                            intPic = 5
                        Else
                            intPic = 4
                        End If
                    Else
                        If row("Deleted") <> 0 Then
                            intPic = 3
                        ElseIf CType(row("StatusTypeID"), Integer) = -12 Then
                            intPic = 2
                        ElseIf row("ServiceOrders") <> 0 Then
                            intPic = 1
                        Else
                            intPic = 0
                        End If
                    End If
                ElseIf TypeOf treNode Is BookingNode Then
                    ' Booking rows are judged by the booking node's own start time and status, not
                    ' by row values, so all rows share the same past or current set and only the
                    ' Deleted value differs: a deleted row of a past booking gets 5.
                    If DirectCast(treNode, BookingNode).TimeBookingStart < TELLERA.Common.Functions.GetTodayOffSet() Then
                        If row("Deleted") <> 0 Then
                            intPic = 5
                        ElseIf CInt(DirectCast(treNode, BookingNode).StatusType) = -12 Then
                            intPic = 4
                        Else
                            intPic = 3
                        End If
                    Else
                        If row("Deleted") <> 0 Then
                            intPic = 2
                        ElseIf CInt(DirectCast(treNode, BookingNode).StatusType) = -12 Then
                            intPic = 1
                        Else
                            intPic = 0
                        End If
                    End If
                ElseIf TypeOf treNode Is ServiceOrderNode Then
                    ' Service order detail rows only distinguish deleted, 1, from not deleted, 0.
                    If row("Deleted") <> 0 Then
                        intPic = 1
                    Else
                        intPic = 0
                    End If
                End If

                ' Written through the grid so the image combo editor displays the icon for the
                ' row.
                gvData.SetRowCellValue(i, "Pic", intPic)

                ' Only equipment, miscellaneous, security and transportation details get a price
                ' text; every amount is formatted with the row's currency symbol and whether it
                ' trails the number.
                If TypeOf treNode Is ServiceOrderNode Then
                    Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                        Case CategoryType.Equipment, CategoryType.Miscellaneous, CategoryType.Security, CategoryType.Transportation
                            strUnitPrice = Format(row("UnitPrice"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            strHalfDayPrice = Format(row("HalfDayPrice"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            strFullDayPrice = Format(row("FullDayprice"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            strMinimumCharge = Format(row("MinimumCharge"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            strMaxCharge = Format(row("MaxCharge"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            strFlatAmount = Format(row("FlatAmount"), CurrencyFormat(CType(row("Symbol"), String), CType(row("TrailingSymbol"), Boolean)))
                            ' The discount is formatted as a percentage with four decimals before
                            ' TrimPercent; the Exists flags decide which optional parts appear in
                            ' the text.
                            strDiscountPercent = TrimPercent(Format(row("DiscountPercent"), "p4"))
                            blnDiscountExists = row("DiscountPercent") <> 0
                            blnFlatAmountExists = row("FlatAmount") <> 0
                            blnMinimumChargeExists = row("MinimumCharge") <> 0
                            blnMaxChargeExists = row("MaxCharge") <> 0

                            ' Each pricing method builds its own sentence: day methods show half
                            ' and full day prices, hourly methods show the unit price per hour
                            ' type with optional flat amount, minimum and maximum, and every
                            ' method can add the discount.
                            Select Case GetPricingMethod(row("PricingMethod").ToString)
                                Case PricingMethod.DayHour
                                    strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Event hours" & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.DayReservedHour
                                    strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Reserved hours" & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.DayServiceHour
                                    strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Service hours" & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.Hour
                                    ' For example, with an hourly method, a flat amount of 50, a
                                    ' unit price of 20, no minimum, a maximum of 100 and no
                                    ' discount, the text is the formatted 50, then " plus ", the
                                    ' formatted 20, " per Event hr.", then ", Max. " and the
                                    ' formatted 100.
                                    strPrice = (IIf(blnFlatAmountExists, strFlatAmount & " plus ", String.Empty)) & strUnitPrice & " per Event hr." & IIf(blnMinimumChargeExists, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxChargeExists, ", Max. " & strMaxCharge, String.Empty) & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.ReservedHour
                                    strPrice = (IIf(blnFlatAmountExists, strFlatAmount & " plus ", String.Empty)) & strUnitPrice & " per Reserved hr." & IIf(blnMinimumChargeExists, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxChargeExists, ", Max. " & strMaxCharge, String.Empty) & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.ServiceHour
                                    strPrice = (IIf(blnFlatAmountExists, strFlatAmount & " plus ", String.Empty)) & strUnitPrice & " per Service hr." & IIf(blnMinimumChargeExists, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxChargeExists, ", Max. " & strMaxCharge, String.Empty) & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.Unit
                                    strPrice = strUnitPrice & " per hr." & IIf(blnMinimumChargeExists, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxChargeExists, ", Max. " & strMaxCharge, String.Empty) & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount", String.Empty)
                                Case PricingMethod.Flat
                                    ' A flat price shows only the unit price, and a discount
                                    ' sentence ends with a full stop.
                                    strPrice = strUnitPrice & IIf(blnDiscountExists, " with " & strDiscountPercent & " discount.", String.Empty)
                            End Select

                            gvData.SetRowCellValue(i, "Price", strPrice)
                            blnPriceExists = True
                    End Select
                End If
            Next

            ' Column widths are fitted once after the loop, and only when at least one price text
            ' was written, since those texts can be long.
            If blnPriceExists Then gvData.BestFitColumns()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
