' Handles the user-defined field grid and the video conference parts of the reservation wizard.
' SetUDFs loads the field rows from a stored procedure into the shared view dvwUDFs, reformats
' dates for display and binds the grid to the visible rows. SetUDFValue and ClearUDFValue edit the
' selected row, through a dialog or directly, and cascade the change to child rows. Both then
' accept the table changes and refresh the required-field state. SetVideoConferenceTab shows or
' hides the conference tab. SetHostLocations fills a host combo and uses AddToExistingVC to ask
' the database whether the current search joins an existing conference.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.UDF.Functions
Imports TELLERA.Common.WinFormHtmlEditorLoader
Imports TELLERA.Common.LicenseEnums
Imports System.Web.Mail
Imports TELLERA.BusinessEntities.Response

Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Returns the LDAP groups for the network ID as Description values, each non-null and listed
    ''' once in first-seen order. When no LDAP templates exist, it returns an empty list without
    ''' querying.
    ''' </summary>
    Private Function GetLDAPGroupsForUser(strNetworkID As String) As List(Of String)

        If Not Variables.TELLERASettings.LDAPTemplatesExist Then Return New List(Of String)

        Dim dvwData As DataView = LDAPGroupsForUser("", True, strNetworkID)
        Dim strLDAPGroups As List(Of String) = New List(Of String)
        ' Walks the view's underlying table, so any filter set on the returned view has no effect
        ' here.
        For Each drData As DataRow In dvwData.Table.Rows
            If Not IsNull(drData("Description")) AndAlso _
                Not strLDAPGroups.Contains(CStr(drData("Description"))) Then
                strLDAPGroups.Add(CStr(drData("Description")))
            End If
        Next

        Return strLDAPGroups

    End Function

    ''' <summary>
    ''' Keeps the cached rows unless the wizard template changed since the last load.
    ''' </summary>
    Private Sub SetUDFs()
        Me.SetUDFs(False)
    End Sub

    ''' <summary>
    ''' Re-queries only when nothing is cached, a refresh is requested or blnWizardTemplateChanged
    ''' is set. Otherwise the cached rows are rebound, including values already edited.
    ''' </summary>
    Private Sub SetUDFs(blnRefresh As Boolean)
        Dim dtmDate As DateTime
        Try
            If dvwUDFs Is Nothing OrElse _
                blnRefresh OrElse _
                blnWizardTemplateChanged Then
                Dim dacUDFs As DataAccessComponent = New DataAccessComponent
                Dim sParams As SqlClient.SqlParameterCollection = dacUDFs.ParameterCollection

                ' A template ID of 0 means no template, so the procedure is called without the
                ' parameter.
                If intWizardTemplateID <> 0 Then
                    sParams.Add("@WizardTemplateID", SqlDbType.Int).Value = intWizardTemplateID
                End If
                ' Puts required parents first, then orders by sequence, and places each parent's
                ' child rows after it through ParentUDFID, IsChild and ChildSequence.
                dvwUDFs = dacUDFs.Retrieve("tellera_RES_ReservationWizard_UDFs", _
                                           "ParentRequired DESC, Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", _
                                           sParams)
            End If
            ' Cleared on every pass, whether or not the cache was reused, so one template change
            ' causes exactly one reload.
            blnWizardTemplateChanged = False

            ' Only rows passing the current RowFilter are reformatted; on a cached rebind that
            ' filter is still Hidden = 0.
            For Each drvUDFs As DataRowView In dvwUDFs
                ' Set the correct dates format
                If (drvUDFs("FieldType") = UDFFieldType.DateType AndAlso _
                    Nz(drvUDFs("Value"), String.Empty).Length <> 0) Then
                    ' Text that is not a date is left as it is.
                    If IsDate(drvUDFs("Value")) Then
                        dtmDate = drvUDFs("Value")
                        ' Value holds display text, while ActualValue keeps the raw value that
                        ' SetUDFValue passes to the dialog.
                        drvUDFs("Value") = Format(dtmDate, Variables.TELLERAUser.FormatDateShortPlusDay)
                    End If
                End If
            Next

            ' Hidden rows stay in the table; only this filter keeps them out of the grid.
            dvwUDFs.RowFilter = "Hidden = 0"
            dgvUDFs.DataSource = dvwUDFs
            TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)
            ' The header shows the visible count, so twelve rows passing the filter give Sequence
            ' (12).
            dgvUDFs.Columns(0).HeaderText = "Sequence (" & dgvUDFs.Rows.Count & ")"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the value dialog for the selected row and passes it the already edited child rows of
    ''' that field. It writes the result into the row, clears or fills the dependent rows the dialog
    ''' reports, then reselects the row once the grid has changed.
    ''' </summary>
    Private Sub SetUDFValue()

        Try

            ' The throw is caught by the Catch below and passed to ErrorHandler.
            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            With dgvUDFs.RowSelected
                ' The ID is saved first, because later filter changes move rows and the row has to
                ' be found again by this ID.
                Dim intUDFTypeID As Integer = .Cells("UDFTypeID").Value

                Dim frmSetValue As New frmSetUDFValue(.Cells("UDFTypeID").Value, .Cells("Description").Value, .Cells("FieldType").Value, .Cells("ActualValue").Value, .Cells("Multiline").Value, .Cells("AllowMultiSelect").Value)

                Dim EditedDependencies As List(Of DependentUDF) = New List(Of DependentUDF)
                ' Gather list of dependent UDFs

                ' Get the UDFTypeID and loop through all context values
                Dim dvwEdited As New DataView(dvwUDFs.Table)
                ' A separate view on the same table is used, so this filter leaves dvwUDFs and the
                ' bound grid untouched.
                dvwEdited.RowFilter = "Edited = 1 AND ParentUDFID = " & .Cells("UDFTypeID").Value
                For Each drv As DataRowView In dvwEdited
                    EditedDependencies.Add(New DependentUDF With {.UDFTypeID = drv("UDFTypeID"),
                                                  .FieldType = drv("FieldType"),
                                                  .Description = drv("Field").ToString.Trim,
                                                  .FieldValue = drv("ActualValue"),
                                                  .Multiline = drv("Multiline"),
                                                  .AllowMultiSelect = drv("AllowMultiSelect"),
                                                  .RequiredType = drv("RequiredType")})
                Next
                frmSetValue.EditedDependencies = EditedDependencies

                If frmSetValue.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                    .Cells("Edited").Value = 1

                    Select Case CType(.Cells("FieldType").Value, UDFFieldType)
                        Case UDFFieldType.DateType
                            ' The comparison with Nothing checks against the type's default value,
                            ' so an unset date clears both columns.
                            If frmSetValue.UDFValue <> Nothing Then
                                .Cells("ActualValue").Value = frmSetValue.UDFValue
                                .Cells("Value").Value = Format(frmSetValue.UDFValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                            Else
                                .Cells("ActualValue").Value = String.Empty
                                .Cells("Value").Value = String.Empty
                            End If

                        Case UDFFieldType.ListType
                            ' The code treats -9999 as no list item chosen; in that case both
                            ' columns are cleared.
                            If frmSetValue.UDFValue <> -9999 Then
                                .Cells("ActualValue").Value = frmSetValue.UDFValue
                                .Cells("Value").Value = frmSetValue.ItemDescription
                            Else
                                .Cells("ActualValue").Value = String.Empty
                                .Cells("Value").Value = String.Empty
                            End If

                        Case UDFFieldType.TextType, UDFFieldType.NumericType
                            .Cells("ActualValue").Value = frmSetValue.UDFValue
                            .Cells("Value").Value = frmSetValue.UDFValue

                    End Select

                    If frmSetValue.ClearParentItemIDs.Count > 0 Then
                        ' This filters dvwUDFs itself and so changes what the grid shows; the
                        ' Hidden = 0 filter is put back after the dependency pass.
                        For Each intItemID As Integer In frmSetValue.ClearParentItemIDs
                            ' Reset data and hide even if it was not edited because it effects other items
                            dvwUDFs.RowFilter = "ParentUDFItemID = " & intItemID & " AND IsChild = 1"
                            For Each drv As DataRowView In dvwUDFs
                                drv("Edited") = 1
                                drv("Hidden") = 1
                                drv("ActualValue") = String.Empty
                                drv("Value") = String.Empty
                            Next
                        Next
                    End If

                    ' Commits the edits to the table. The Edited flag, not the row state, is what
                    ' marks a value as touched, and the child filter above relies on it.
                    dvwUDFs.Table.AcceptChanges()

                    ' Loop through all dependencies and then loop through all the UDFs
                    ' again looking for the ones we need.
                    Dim alDependentUDFs As List(Of DependentUDF) = frmSetValue.GetDependentUDFs
                    For Each dduDependentUDF As DependentUDF In alDependentUDFs
                        ' A dependency is applied only when exactly one row has its UDFTypeID;
                        ' otherwise it is skipped.
                        dvwUDFs.RowFilter = "UDFTypeID = " & dduDependentUDF.UDFTypeID
                        If dvwUDFs.Count = 1 Then
                            With dvwUDFs.Item(0)
                                .Item("Edited") = 1
                                ' Hide the row if all values are blank
                                Select Case dduDependentUDF.FieldType
                                    Case UDFFieldType.DateType
                                        ' A blank date clears the dependent row and hides it; any
                                        ' other date shows it again, formatted.
                                        If dduDependentUDF.FieldValue = Nothing Then
                                            .Item("ActualValue") = String.Empty
                                            .Item("Value") = String.Empty
                                            .Item("Hidden") = 1
                                        Else
                                            .Item("ActualValue") = dduDependentUDF.FieldValue
                                            .Item("Value") = Format(dduDependentUDF.FieldValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                                            .Item("Hidden") = 0
                                        End If

                                    Case UDFFieldType.ListType
                                        ' The same -9999 marker as above means no item, which
                                        ' hides the dependent row.
                                        If dduDependentUDF.FieldValue = -9999 Then
                                            .Item("ActualValue") = String.Empty
                                            .Item("Value") = String.Empty
                                            .Item("Hidden") = 1
                                        Else
                                            .Item("ActualValue") = dduDependentUDF.FieldValue
                                            .Item("Value") = dduDependentUDF.ListDescription
                                            .Item("Hidden") = 0
                                        End If

                                    Case UDFFieldType.TextType, UDFFieldType.NumericType
                                        ' Text and numeric dependents are hidden when blank or
                                        ' when they hold the -9999 marker as text.
                                        If dduDependentUDF.FieldValue.ToString = String.Empty OrElse _
                                            dduDependentUDF.FieldValue.ToString = (-9999).ToString Then

                                            .Item("ActualValue") = String.Empty
                                            .Item("Value") = String.Empty
                                            .Item("Hidden") = 1
                                        Else
                                            .Item("ActualValue") = dduDependentUDF.FieldValue
                                            .Item("Value") = dduDependentUDF.FieldValue
                                            .Item("Hidden") = 0
                                        End If
                                End Select

                            End With
                        End If
                    Next

                    ' With no dependencies, nothing has changed since the earlier AcceptChanges.
                    If alDependentUDFs.Count > 0 Then
                        dvwUDFs.Table.AcceptChanges()
                    End If

                    ' Restores the grid filter replaced during the cascade, so hidden rows drop
                    ' out again.
                    dvwUDFs.RowFilter = "Hidden = 0"
                    dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

                    ' Locate the row again since the values of the form changed
                    ' with dependencies
                    For Each dgvr As DataGridViewRow In dgvUDFs.Rows
                        ' Rows are matched by UDFTypeID rather than position, because showing and
                        ' hiding dependents shifts row indexes.
                        If dgvr.Cells("UDFTypeID").Value = intUDFTypeID Then
                            dgvr.Selected = True
                        End If
                    Next

                    ' Update the required field controls
                    SetRequiredField(ReservationRequiredFields.UDFs)
                End If
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the selected row without a dialog. For a parent row, it also clears and hides the
    ''' child rows whose ParentUDFID matches. A cleared child row is hidden itself.
    ''' </summary>
    Private Sub ClearUDFValue()

        Try

            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            With dgvUDFs.RowSelected()
                .Cells("Edited").Value = 1
                ' ActualValue is set to DBNull here, while cleared dependents below get empty
                ' strings in both columns.
                .Cells("ActualValue").Value = DBNull.Value
                .Cells("Value").Value = String.Empty

                ' Remove dependents
                If .Cells("IsChild").Value = 0 Then
                    For Each drv As DataRowView In dvwUDFs
                        ' Children are found by comparing each row, which leaves the view's
                        ' RowFilter unchanged.
                        If drv("ParentUDFID") = .Cells("UDFTypeID").Value AndAlso _
                            drv("IsChild") = 1 Then

                            ' Do a final clear of the item selected
                            drv("Edited") = 1
                            drv("Hidden") = 1
                            drv("ActualValue") = String.Empty
                            drv("Value") = String.Empty
                        End If
                    Next
                Else
                    .Cells("Hidden").Value = 1
                End If

            End With

            ' Commits the edits, as SetUDFValue does, before the row heights are recalculated.
            dvwUDFs.Table.AcceptChanges()
            dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

            ' Update the required field controls
            SetRequiredField(ReservationRequiredFields.UDFs)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetVideoConferenceTab()
        Try
            ' The tab is present only when the box is checked and the CollaborateWeb license key
            ' is held. The Contains checks keep repeated calls from adding or removing it twice.
            If chkVideoConference.Checked AndAlso
                Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.CollaborateWeb) Then
                If Not tabPanel3.TabPages.Contains(tabVideoConference) Then
                    tabPanel3.TabPages.Add(tabVideoConference)
                End If
            Else

                If tabPanel3.TabPages.Contains(tabVideoConference) Then
                    tabPanel3.TabPages.Remove(tabVideoConference)
                    ' Moves the selection to tabSetup once the conference tab is removed.
                    tabPanel3.SelectedTab = tabSetup
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Works in two modes. When vcAddBookingSettings is set, it fills cboAddBookingsVCHost and
    ''' locks it to the conference's host room if the search joins an existing conference. Otherwise
    ''' it fills cboHostLocation and resets it to 0 when video conferencing is off.
    ''' </summary>
    Private Sub SetHostLocations()


        Try
            If Not vcAddBookingSettings Is Nothing Then

                ' Runs only in this branch, because AddToExistingVC reads the GMT times of
                ' vcAddBookingSettings.
                Dim blnAddToExistingVC As Boolean = AddToExistingVC()
                cboAddBookingsVCHost.DataSource = HostLocations(blnAddToExistingVC)
                cboAddBookingsVCHost.SelectNothingFlag = False

                If blnAddToExistingVC Then
                    cboAddBookingsVCHost.SelectedValue = vcAddBookingSettings.HostRoomID
                    cboAddBookingsVCHost.Enabled = False
                Else
                    cboAddBookingsVCHost.Enabled = True
                    cboAddBookingsVCHost.SelectNothing()
                End If
                ' The required-field state is refreshed only in the add-bookings mode.
                SetRequiredField(ReservationRequiredFields.VCLocation)

            Else
                cboHostLocation.DataSource = HostLocations(False)
                If Not chkVideoConference.Checked Then
                    cboHostLocation.SelectedValue = 0
                End If

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds search parameters from the chosen search method, time zone, dates, rooms and times,
    ''' then runs the check procedure. It returns AddingToExistingVC from the first row read, or
    ''' False when no row comes back.
    ''' </summary>
    Private Function AddToExistingVC() As Boolean
        Dim dacData As DataAccessComponent = New DataAccessComponent
        Dim prmData As SqlClient.SqlParameterCollection = dacData.ParameterCollection
        Dim drwRec As DataRow
        Dim dgvRec As DataGridViewRow
        Dim dtmDate As DateTime
        Dim dstData As DataSet = New DataSet("Rooms")
        Dim strDateGrid As String = String.Empty
        Dim strRoomGrid As String = String.Empty
        Dim dtmStartTime As DateTime = timStartTime.TimeSelected
        Dim dtmEndTime As DateTime = timEndTime.TimeSelected
        Dim rdrData As DataTableReader
        Dim blnisRoomScheduled As Boolean

        ' Set the SearchMethod
        If rdoStandard.Checked Then
            ' If none of the three search buttons is checked, @Mode is not sent.
            prmData.Add("@Mode", SqlDbType.Int).Value = SearchMethod.Standard
        ElseIf rdoBestFit.Checked Then
            prmData.Add("@Mode", SqlDbType.Int).Value = SearchMethod.BestFitFast
        ElseIf rdoSpecificRoom.Checked Then
            prmData.Add("@Mode", SqlDbType.Int).Value = SearchMethod.SpecificRoom
        End If

        prmData.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.CheckValueSelected

        ' Setup and teardown parameters are sent only while PatchNumber is below this threshold;
        ' at or above it, the procedure gets neither the flag nor the booking times.
        If PatchNumber < 201610270 Then
            prmData.Add("@UseRoomSetupTeardown", SqlDbType.Bit).Value = CInt(chkDefaultSetupTeardown.Checked)
        End If

        If rdoBestFit.Checked Then

            ' Rewrites each Date in dsRoomDates in place as month/day/year text before the dataset
            ' is serialized, so month 3, day 5 of year Y becomes 3/5/Y. The rewritten values stay
            ' in dsRoomDates after the call.
            For Each drwRec In dsRoomDates.Tables(0).Rows
                ' Do for all dates in the collection
                dtmDate = drwRec.Item("Date")
                drwRec.Item("Date") = Month(dtmDate) & "/" & DateAndTime.Day(dtmDate) & "/" & Year(dtmDate)
            Next

            ' Pass in list of dates in the rooms
            prmData.Add("@RoomDateList", SqlDbType.NVarChar).Value = dsRoomDates.GetXml
        Else

            dstData.Tables.Add("Data")
            ' Mapping RoomID as an attribute writes each room as a Data element that carries a
            ' RoomID attribute in the XML.
            dstData.Tables("Data").Columns.Add("RoomID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Standard search sends dsDates unchanged, together with the ID of every selected grid
            ' row.
            If rdoStandard.Checked Then
                strDateGrid = dsDates.GetXml
                For Each dgvRec In dgvSelected.Rows
                    ' Set the room search value
                    drwRec = dstData.Tables(0).NewRow
                    drwRec.Item("RoomID") = dgvRec.Cells("ID").Value
                    dstData.Tables(0).Rows.Add(drwRec)
                Next
            End If

            ' Specific-room search refills dsDates from the first cell of each selected row and
            ' sends the single room intSpecificRoomID.
            If rdoSpecificRoom.Checked Then
                ' Add room to date source
                dsDates.Clear()
                For Each dgvRec In dgvSelected.Rows
                    dtmDate = dgvRec.Cells(0).Value

                    drwRec = dsDates.Tables(0).NewRow
                    drwRec.Item("Date") = Month(dtmDate) & "/" & DateAndTime.Day(dtmDate) & "/" & Year(dtmDate)
                    dsDates.Tables(0).Rows.Add(drwRec)
                Next
                strDateGrid = dsDates.GetXml
                drwRec = dstData.Tables(0).NewRow
                drwRec.Item("RoomID") = intSpecificRoomID
                dstData.Tables(0).Rows.Add(drwRec)
            End If

            strRoomGrid = dstData.GetXml

            ' Pass in list of dates and rooms
            prmData.Add("@DateList", SqlDbType.NVarChar).Value = strDateGrid
            prmData.Add("@RoomList", SqlDbType.NVarChar).Value = strRoomGrid
        End If

        If PatchNumber < 201610270 Then
            If Not chkDefaultSetupTeardown.Checked Then
                If cboSetupTeardown.Text = "Hours" Then
                    ' In Hours mode the values are multiplied by 60 to get minutes. Setup 2 and
                    ' teardown 1 around an event from 9:00 to 10:00 give a booking from 7:00 to
                    ' 11:00; otherwise the values are already minutes.
                    prmData.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, (txtSetupHours.Value * -60), dtmStartTime)
                    prmData.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, (txtTeardownHours.Value * 60), dtmEndTime)
                Else
                    prmData.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, (txtSetupHours.Value * -1), dtmStartTime)
                    prmData.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value, dtmEndTime)
                End If
            Else
                prmData.Add("@TimeBookingStart", SqlDbType.DateTime).Value = dtmStartTime
                prmData.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = dtmEndTime
            End If
        End If
        prmData.Add("@TimeEventStart", SqlDbType.DateTime).Value = dtmStartTime
        prmData.Add("@TimeEventEnd", SqlDbType.DateTime).Value = dtmEndTime

        ' Event times come from the local time pickers, while the conference bounds are the GMT
        ' times held in vcAddBookingSettings.
        prmData.Add("@VCGMTStartDate", SqlDbType.DateTime).Value = Me.vcAddBookingSettings.GMTStartTime
        prmData.Add("@VCGMTEndDate", SqlDbType.DateTime).Value = Me.vcAddBookingSettings.GMTEndTime

        ' Execute the stored procedure
        rdrData = dacData.ExecuteReader("tellera_RES_ReservationWizard_CheckAddToVC", prmData)

        ' Only the first row is read; with no row the result stays False.
        If rdrData.Read Then
            blnisRoomScheduled = rdrData("AddingToExistingVC")
        End If
        ' The reader is closed and the component disposed before returning, so nothing stays open
        ' after the call.
        rdrData.Close()
        dacData.Dispose()
        dacData = Nothing
        rdrData = Nothing

        Return blnisRoomScheduled

    End Function


End Class
