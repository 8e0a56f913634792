' Loads the data behind a confirmation report and fills a web-link placeholder in its detail rows.
' LoadReportData collects the stored procedure's parameters either from the open
' frmReportSetupConfirmation form or, when no form is attached, from saved Settings rows. It runs
' tellera_RES_Confirmation on a temporary, default or reporting connection. It then binds the
' result tables to dvwDetail, dvwHeader and dvwDepartment, fills aintHeaderFields and
' intMaxRoomLength, and passes dvwDetail to PrepareConfirmationDetail. SetVirtualWebLink reads and
' edits dvwDetail, so it only has work to do after LoadReportData has filled that view;
' OutlookDate turns a Date into compact calendar-style text.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Configuration
Imports TELLERA.License
Imports System.Windows.Forms
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Kernel
Imports TELLERA.Reports

Partial Public Class Confirmation
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Declarations"

#End Region

    ''' <summary>
    ''' Calls the two-argument form with no trailing Z.
    ''' </summary>
    Private Function OutlookDate(ByVal dte As Date) As String
        Return OutlookDate(dte, False)
    End Function

    ''' <summary>
    ''' Builds the text as the year, then two-digit month and day, a literal T, two-digit hour and
    ''' minute, and a fixed 00 for seconds, so dte's seconds are dropped. For example, month 3, day
    ''' 5, hour 9 and minute 7 give the year followed by 0305T090700. The Z is only a suffix; the
    ''' time itself is not converted. On any exception the error goes to ErrorHandler and an empty
    ''' string is returned.
    ''' </summary>
    Private Function OutlookDate(ByVal dte As Date, ByVal blnIncludeZ As Boolean) As String
        Try
            Dim strOutlookDate As String

            ' The year is converted without padding, so the layout is fixed-width only for
            ' four-digit years.
            strOutlookDate = dte.Year
            strOutlookDate &= Format(dte.Month, "00")
            strOutlookDate &= Format(dte.Day, "00")
            strOutlookDate &= "T"
            strOutlookDate &= Format(dte.Hour, "00")
            strOutlookDate &= Format(dte.Minute, "00")
            strOutlookDate &= "00"
            If blnIncludeZ Then strOutlookDate &= "Z"
            Return strOutlookDate
        Catch exc As Exception
            ErrorHandler(exc)
            Return String.Empty
        End Try
    End Function

#Region "Overriden Functions"

    ''' <summary>
    ''' intFormatID reaches the procedure only when blnMultipleReservations is set; otherwise it is
    ''' not used.
    ''' </summary>
    Public Sub LoadReportData(intFormatID As ConfirmationFormat)
        ' Declared outside the Try so the Catch block can release it when the failure happens
        ' before the normal cleanup.
        Dim objData As DataAccessComponent = Nothing
        Try
            Dim params As Data.SqlClient.SqlParameterCollection
            Dim dtst As DataSet
            Dim drwDepartment As DataRow

            ' PersistConnection is reset to False before this component is disposed, on both the
            ' normal path and the error path.
            objData = New DataAccessComponent(True)
            params = objData.ParameterCollection
            ' Starts from an empty collection so each parameter below is added once for this run.
            params.Clear()
            params.Add("@ReportStartDate", Data.SqlDbType.DateTime).Value = StartDate
            params.Add("@ReportEndDate", Data.SqlDbType.DateTime).Value = EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID

            ' System-user settings send -99 as the user ID instead of the logged-in user's ID.
            If blnTELLERASystemUserSettings Then
                params.Add("@UserID", Data.SqlDbType.Int).Value = -99
            Else
                params.Add("@UserID", Data.SqlDbType.Int).Value = TELLERAUser.ID
            End If


            ' Parameters come from the setup form when one is attached and from saved Settings
            ' otherwise. Both branches add the same names, except @BookingStartsOnly, which only
            ' the form branch adds.
            If Form IsNot Nothing Then
                ' Copies the form's reservation ID into the field so that
                ' PrepareConfirmationDetail, at the end, gets the same value that is sent as
                ' @ReservationID.
                intReservationID = CType(Form, frmReportSetupConfirmation).txtReservationID.Value
                params.Add("@BookingStartsOnly", Data.SqlDbType.Bit).Value = Form.BookingStartsOnly
                params.Add("@DepartmentID", Data.SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).cboDepartment.SelectedValue
                params.Add("@ReservationID", Data.SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).txtReservationID.Value
                params.Add("@BookingID", Data.SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).txtBookingID.Value
                params.Add("@HeaderMessageID", SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).cboHeaderMessage.SelectedValue
                params.Add("@FooterMessageID", SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).cboFooterMessage.SelectedValue
                params.Add("@PrintComments", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintComments.Checked
                params.Add("@PrintReminders", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintReminders.Checked
                params.Add("@PrintCancelReasons", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintCancel.Checked
                params.Add("@PrintUDFs", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintUDFs.Checked
                params.Add("@PrintRoomPhone", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintRoomPhone.Checked
                params.Add("@PrintFloor", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintFloor.Checked
                params.Add("@PrintRoomNotes", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintRoomNotes.Checked
                params.Add("@PrintBuildingNotes", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintBuildingNotes.Checked
                params.Add("@SuppressReservedTime", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkSuppressResTime.Checked
                params.Add("@SuppressRoomDescription", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkSuppressLocation.Checked
                params.Add("@SuppressPricing", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkSuppressPricing.Checked
                ' These three checkboxes are suppress options, so Not turns a checked box into a
                ' print flag of 0. The saved settings for the same parameters already store the
                ' print sense and are passed through unchanged.
                params.Add("@PrintItemNotes", SqlDbType.Bit).Value = Not CType(Form, frmReportSetupConfirmation).chkSuppressItemNotes.Checked
                params.Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = Not CType(Form, frmReportSetupConfirmation).chkSuppressItemSpecialInstructions.Checked
                params.Add("@PrintItemSelections", SqlDbType.Bit).Value = Not CType(Form, frmReportSetupConfirmation).chkSuppressItemSelections.Checked
                params.Add("@ServiceOrderDetailsOnly", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkServiceOrderDetailsOnly.Checked
                params.Add("@SuppressLogo", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkSuppressLogo.Checked
                params.Add("@PrintBRAllocation", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintBRAllocation.Checked
                params.Add("@PrintPOAllocation", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintPOAllocation.Checked
                params.Add("@AlwaysDisplayTimeZone", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkAlwaysDisplayTimeZone.Checked
                params.Add("@SubtotalCategories", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintCategorySubtotals.Checked
                params.Add("@PrintRoomType", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintRoomType.Checked
                params.Add("@PrintSelectionNotes", SqlDbType.Bit).Value = CType(Form, frmReportSetupConfirmation).chkPrintSelectionNotes.Checked
            Else
                ' Each saved option is found by filtering Settings on one FieldName and reading
                ' FieldValue from the first row as an integer. When no row matches, a fixed
                ' default is used. Settings keeps the last filter applied here after the method
                ' returns.
                Settings.RowFilter = "FieldName = 'DepartmentID'"
                If Settings.Count = 0 Then
                    ' With no saved department, the current user's department is used.
                    params.Add("@DepartmentID", Data.SqlDbType.Int).Value = TELLERAUser.DepartmentID
                Else
                    params.Add("@DepartmentID", Data.SqlDbType.Int).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                ' Without a form, the reservation and booking come from the intReservationID and
                ' intBookingID fields, which must be set before this call.
                params.Add("@ReservationID", Data.SqlDbType.Int).Value = intReservationID
                params.Add("@BookingID", Data.SqlDbType.Int).Value = intBookingID
                Settings.RowFilter = "FieldName = 'HeaderMessageID'"
                If Settings.Count = 0 Then
                    params.Add("@HeaderMessageID", SqlDbType.Int).Value = 0
                Else
                    params.Add("@HeaderMessageID", SqlDbType.Int).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'FooterMessageID'"
                If Settings.Count = 0 Then
                    params.Add("@FooterMessageID", SqlDbType.Int).Value = 0
                Else
                    params.Add("@FooterMessageID", SqlDbType.Int).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintComments'"
                If Settings.Count = 0 Then
                    params.Add("@PrintComments", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintComments", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintReminders'"
                If Settings.Count = 0 Then
                    params.Add("@PrintReminders", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintReminders", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintCancelReasons'"
                If Settings.Count = 0 Then
                    params.Add("@PrintCancelReasons", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintCancelReasons", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintUDFs'"
                If Settings.Count = 0 Then
                    params.Add("@PrintUDFs", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintUDFs", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintRoomPhone'"
                If Settings.Count = 0 Then
                    params.Add("@PrintRoomPhone", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintRoomPhone", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintFloor'"
                If Settings.Count = 0 Then
                    params.Add("@PrintFloor", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintFloor", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintRoomNotes'"
                If Settings.Count = 0 Then
                    params.Add("@PrintRoomNotes", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintRoomNotes", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintBuildingNotes'"
                If Settings.Count = 0 Then
                    params.Add("@PrintBuildingNotes", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintBuildingNotes", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                ' The saved name differs from the parameter here: SuppressResTime feeds
                ' @SuppressReservedTime. SuppressLocation and PrintCategorySubtotals below are
                ' mapped the same way, to @SuppressRoomDescription and @SubtotalCategories.
                Settings.RowFilter = "FieldName = 'SuppressResTime'"
                If Settings.Count = 0 Then
                    params.Add("@SuppressReservedTime", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@SuppressReservedTime", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'SuppressLocation'"
                If Settings.Count = 0 Then
                    params.Add("@SuppressRoomDescription", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@SuppressRoomDescription", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'SuppressPricing'"
                If Settings.Count = 0 Then
                    params.Add("@SuppressPricing", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@SuppressPricing", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                ' Most flags default to 0 when no setting is saved. Item notes, special
                ' instructions, item selections and selection notes default to 1, so they print
                ' unless a saved row turns them off.
                Settings.RowFilter = "FieldName = 'PrintItemNotes'"
                If Settings.Count = 0 Then
                    params.Add("@PrintItemNotes", SqlDbType.Bit).Value = 1
                Else
                    params.Add("@PrintItemNotes", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintItemSpecialInstructions'"
                If Settings.Count = 0 Then
                    params.Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = 1
                Else
                    params.Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintItemSelections'"
                If Settings.Count = 0 Then
                    params.Add("@PrintItemSelections", SqlDbType.Bit).Value = 1
                Else
                    params.Add("@PrintItemSelections", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'ServiceOrderDetailsOnly'"
                If Settings.Count = 0 Then
                    params.Add("@ServiceOrderDetailsOnly", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@ServiceOrderDetailsOnly", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'SuppressLogo'"
                If Settings.Count = 0 Then
                    params.Add("@SuppressLogo", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@SuppressLogo", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintBRAllocation'"
                If Settings.Count = 0 Then
                    params.Add("@PrintBRAllocation", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintBRAllocation", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintPOAllocation'"
                If Settings.Count = 0 Then
                    params.Add("@PrintPOAllocation", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintPOAllocation", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'AlwaysDisplayTimeZone'"
                If Settings.Count = 0 Then
                    params.Add("@AlwaysDisplayTimeZone", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@AlwaysDisplayTimeZone", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintCategorySubtotals'"
                If Settings.Count = 0 Then
                    params.Add("@SubtotalCategories", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@SubtotalCategories", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintRoomType'"
                If Settings.Count = 0 Then
                    params.Add("@PrintRoomType", SqlDbType.Bit).Value = 0
                Else
                    params.Add("@PrintRoomType", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'PrintSelectionNotes'"
                If Settings.Count = 0 Then
                    params.Add("@PrintSelectionNotes", SqlDbType.Bit).Value = 1
                Else
                    params.Add("@PrintSelectionNotes", SqlDbType.Bit).Value = CInt(Settings(0).Item("FieldValue"))
                End If
            End If

            ' Only multi-reservation runs add these two parameters; single runs leave them out
            ' entirely.
            If blnMultipleReservations Then
                params.Add("@MultipleConfirmations", SqlDbType.Bit).Value = 1
                params.Add("@MultipleFormat", SqlDbType.Int).Value = intFormatID
            Else
                ' Do nothing
            End If

            ' Web-link options are read in a second pass from the same source chosen above: the
            ' form, or the saved Settings rows with a default of 0.
            If Form IsNot Nothing Then
                params.Add("@WebLinkDisplayType", Data.SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).cboWebLinkDisplayType.SelectedValue
                params.Add("@WebLinkMessageID", SqlDbType.Int).Value = CType(Form, frmReportSetupConfirmation).cboWebLinkMessage.SelectedValue
            Else
                Settings.RowFilter = "FieldName = 'WebLinkDisplayType'"
                If Settings.Count = 0 Then
                    params.Add("@WebLinkDisplayType", SqlDbType.Int).Value = 0
                Else
                    params.Add("@WebLinkDisplayType", SqlDbType.Int).Value = CInt(Settings(0).Item("FieldValue"))
                End If
                Settings.RowFilter = "FieldName = 'WebLinkMessageID'"
                If Settings.Count = 0 Then
                    params.Add("@WebLinkMessageID", SqlDbType.Int).Value = 0
                Else
                    params.Add("@WebLinkMessageID", SqlDbType.Int).Value = CInt(Settings(0).Item("FieldValue"))
                End If
            End If

            'If launched from Notification Rule (ReportSetupGroupNotification.aspx), then include the @GroupNotificationRuleID parameter 
            If ParentID <> Nothing AndAlso ParentType = ParentTypes.NotificationRule Then
                ' Notification-rule runs also pass the rule ID and the current date as returned by
                ' GetTodayOffSet.
                params.Add("@GroupNotificationRuleID", Data.SqlDbType.Int).Value = ParentID
                params.Add("@Today", Data.SqlDbType.DateTime).Value = GetTodayOffSet()
            End If

            ' A temporary connection takes priority. Otherwise SetReportingDatabase, called for
            ' this ReportType, decides whether a separate reporting connection is available.
            If TempConnection IsNot Nothing Then
                dtst = objData.RetrieveDataset(TempConnection, "tellera_RES_Confirmation", params)
            Else
                TELLERA.Reports.Functions.SetReportingDatabase(ReportType)
                If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                    dtst = objData.RetrieveDataset("tellera_RES_Confirmation", params)
                Else
                    ' Filters for Reporting database move from old customers that have built reports that launch from Reservation
                    ' Filters recieved are multi select Combo Lists from the Form.  We are getting rid of multiselect ComboLists in 16.1
                    ' For the 16.0 customers that are still using the old reports - the filters are passed in as XML so the reporting db can be above or below v51
                    params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                    ' The four filter lists are added only on the reporting-database path; the
                    ' other two paths do not send them.
                    params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                    params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
                    params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])


                    dtst = objData.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, "tellera_RES_Confirmation", params)
                End If
            End If

            ' Result tables are read by position, so the procedure's result-set order must stay
            ' fixed: 0 details, 1 headers, 2 department, 4 header field IDs and 5 room length.
            ' Index 3 is not read here.
            dvwDetail.Table = dtst.Tables(0)
            dvwDetail.Sort = "ReservationID, Sequence"
            dvwHeader.Table = dtst.Tables(1)
            dvwHeader.Sort = "ReservationID"
            dvwDepartment.Table = dtst.Tables(2)

            ' Cleared first so that loading again does not add header fields twice.
            aintHeaderFields.Clear()
            For Each drwDepartment In dtst.Tables(4).Rows
                aintHeaderFields.Add(CType(drwDepartment.Item("FieldID"), DepartmentHeaderField))
            Next

            ' The row count is used as a Boolean, so any nonzero count counts as true. With no
            ' row, intMaxRoomLength keeps its previous value.
            If dtst.Tables(5).Rows.Count Then
                drwDepartment = dtst.Tables(5).Rows(0)

                ' The width is the larger of the longest room name and the singular room title,
                ' plus 3. For example, MaxRoomLength 12 with a 4-character title gives 15, and
                ' MaxRoomLength 2 gives 4 + 3 = 7.
                intMaxRoomLength = drwDepartment.Item("MaxRoomLength")
                If intMaxRoomLength < TELLERASettings.RoomTitleSingular.Length Then intMaxRoomLength = TELLERASettings.RoomTitleSingular.Length
                intMaxRoomLength += 3
            End If

            DataAccessComponent.PersistConnection = False
            ' objData is set to Nothing after disposal, so the Catch block does not dispose it a
            ' second time if PrepareConfirmationDetail throws.
            objData.Dispose()
            objData = Nothing
            params = Nothing
            dtst.Dispose()
            dtst = Nothing

            ' Runs only after all views are bound, using the reservation ID taken from the form or
            ' from the field.
            PrepareConfirmationDetail(dvwDetail, False, intReservationID)

        Catch exc As Exception
            ' Releases the connection only if the normal cleanup had not already run; the error is
            ' then reported and not rethrown.
            If objData IsNot Nothing Then
                DataAccessComponent.PersistConnection = False
                objData.Dispose()
                objData = Nothing
            End If
            ErrorHandler(exc)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the %VirtualWebLink% token in one reservation's detail text with the link from
    ''' GetNotificationLink. When no row matches, nothing changes except that the filter is briefly
    ''' swapped and then restored.
    ''' </summary>
    Public Sub SetVirtualWebLink(intReservationID As Integer)
        Try
            Dim strCurRowFilter As String
            Const strRowFilter As String = "%VirtualWebLink%"
            ' Saves the caller's filter so the view is left as it was found when no error occurs.
            strCurRowFilter = dvwDetail.RowFilter
            ' The filter uses = and not LIKE, so the percent signs are literal. Only rows whose
            ' whole DisplayText equals the token match, and a token inside longer text is not
            ' found.
            dvwDetail.RowFilter = "ReservationID = " & CStr(intReservationID) & " AND DisplayText = '" & strRowFilter & "'"
            If dvwDetail.Count > 0 Then
                ' Only the first matching row is changed.
                With dvwDetail(0)
                    .Item("DisplayText") = Replace(CStr(.Item("DisplayText")), strRowFilter, GetNotificationLink(intReservationID))
                End With
                ' AcceptChanges commits every pending change in the whole detail table, not just
                ' this row.
                dvwDetail.Table.AcceptChanges()
            End If
            dvwDetail.RowFilter = strCurRowFilter
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

#End Region

End Class
