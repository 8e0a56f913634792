' Builds the list of fields a user can filter on in the browse form, along with the favorite
' fields drawn from it, and keeps the date range and the specific-times checkboxes consistent.
' SetFieldList walks every BrowseFieldType value and drops the ones hidden by settings, license
' keys or the billing and academic modes. User-defined-field types become one row per definition,
' and the other types become one row from a BrowseField built for the current browse mode. The
' sorted result feeds dgvFields, and unless only the search text changed, the favorites grid is
' rebuilt by matching dvwFavoriteFields against the same rows. SetDates and SetSpecificTimes only
' adjust the date pickers and checkboxes.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Partial Public Class frmBrowse
    Inherits GenericForm

#Region " Declarations "

#End Region

#Region " Browse Filter - Field List "

    ''' <summary>
    ''' When blnFieldSearch is True, only the main field grid is rebuilt, for example after the
    ''' search box text changes. The favorites grid, its tab caption and the saved filters are left
    ''' as they were.
    ''' </summary>
    Private Overloads Sub SetFieldList(ByVal blnFieldSearch As Boolean)

        ' Level, Sequence and Field drive the sort order. FieldID plus ID together identify a row,
        ' both here and when favorites are matched later.
        Dim dtbData As New DataTable("Data")

        ' Columns
        dtbData.Columns.Add(New DataColumn("Level", Type.GetType("System.String")))
        dtbData.Columns.Add(New DataColumn("Field", Type.GetType("System.String")))
        dtbData.Columns.Add(New DataColumn("FieldID", Type.GetType("System.Int32")))
        dtbData.Columns.Add(New DataColumn("ID", Type.GetType("System.Int32")))
        dtbData.Columns.Add(New DataColumn("FieldType", Type.GetType("System.Int32")))
        dtbData.Columns.Add(New DataColumn("Sequence", Type.GetType("System.Int32")))
        dtbData.Columns.Add(New DataColumn("MultiSelect", Type.GetType("System.Int32")))

        ' Predeclarations
        Dim objField As BrowseField = Nothing
        Dim dvwData As DataView
        Dim drwData As DataRowView
        Dim drwMain As DataRow
        Dim blnHideField As Boolean

        ' Unbinding before the rebuild keeps the grid from showing the old view while the new
        ' table is filled.
        dgvFields.DataSource = Nothing

        If Not blnFieldSearch Then
            dgvFavorites.DataSource = Nothing
        End If

        ' Each enum value is tried once, and blnHideField gathers every reason to leave it out
        ' before any row is created.
        For Each objBrowseFieldType As Constants.BrowseFieldType In [Enum].GetValues(GetType(Constants.BrowseFieldType))

            blnHideField = False

            If objBrowseFieldType = Constants.BrowseFieldType.RoomLayout_Tiers_Name Then
                ' Seat Locations List
                blnHideField = True
            End If

            If objBrowseFieldType = Constants.BrowseFieldType.GroupStyles_Name AndAlso Not Variables.TELLERASettings.UseCalendarStyles Then
                ' Calendar Styles
                blnHideField = True
            End If

            ' Reservation states stay visible if any one of the three license keys is present.
            If objBrowseFieldType = Constants.BrowseFieldType.ReservationStates_Name AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.BookingStates) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERABasic) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAEnterprise) Then
                ' Reservation States
                blnHideField = True
            End If

            If objBrowseFieldType = Constants.BrowseFieldType.BENutritionalValues_Name AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAHotel) Then
                ' Nutritional Values
                blnHideField = True
            End If

            ' In billing mode only the listed values and ranges are kept, so any new field type
            ' stays hidden here until it is added to this list.
            If blnBillingMode Then
                Select Case objBrowseFieldType
                    Case Constants.BrowseFieldType.ReservationDates_StartDate,
                        Constants.BrowseFieldType.[ReservationStatus],
                        Constants.BrowseFieldType.Groups_Name,
                        Constants.BrowseFieldType.[GroupType], Constants.BrowseFieldType.Groups_Name To Constants.BrowseFieldType.Groups_BillingReference,
                        Constants.BrowseFieldType.Contacts_Name,
                        Constants.BrowseFieldType.EventTypes_Name,
                        Constants.BrowseFieldType.BookingDetails_ResourceName,
                        Constants.BrowseFieldType.BookingDetails_ResourceAccount_Name,
                        Constants.BrowseFieldType.BEAccount_Name,
                        Constants.BrowseFieldType.BEResourceStatus_Name,
                        Constants.BrowseFieldType.BEResourceServices_ServiceName To Constants.BrowseFieldType.BEResourceServices_ServiceCode_ComboList,
                        Constants.BrowseFieldType.BEInvoices_Number To Constants.BrowseFieldType.BEInvoices_Total
                    Case Else
                        blnHideField = True
                End Select
            Else
                ' Values of 1200 or more appear only when they fall in the listed ranges, and then
                ' only in academic mode. Everything else at or above 1200 is always hidden outside
                ' billing mode.
                If objBrowseFieldType >= 1200 Then
                    Select Case objBrowseFieldType
                        Case Constants.BrowseFieldType.AcademicTerms_Name To Constants.BrowseFieldType.Courses_Credits,
                                Constants.BrowseFieldType.Courses_Enrollment,
                                Constants.BrowseFieldType.CourseSections_Number To Constants.BrowseFieldType.CourseSections_Notes,
                                Constants.BrowseFieldType.Instructors_Name To Constants.BrowseFieldType.Instructors_Notes,
                                Constants.BrowseFieldType.[Department],
                                Constants.BrowseFieldType.CourseMeetings_StartDate To Constants.BrowseFieldType.CourseMeetings_Notes,
                                Constants.BrowseFieldType.CourseMeetingTypes_Name To Constants.BrowseFieldType.CourseMeetingPatterns_Days,
                                Constants.BrowseFieldType.CourseSubjects_Name,
                                Constants.BrowseFieldType.CourseDetails_Name To Constants.BrowseFieldType.CourseDetails_Notes,
                                Constants.BrowseFieldType.CourseOccurrences_Date,
                                Constants.BrowseFieldType.CourseRequirements_Name To Constants.BrowseFieldType.CourseRequirements_Notes,
                                Constants.BrowseFieldType.CourseCampuses_Name,
                                Constants.BrowseFieldType.CourseBuildings_Name
                            blnHideField = Not blnAcademicMode
                        Case Else
                            blnHideField = True
                    End Select
                Else
                    ' These two fields are hidden only when both conditions hold. Either the
                    ' Academic license or a web user limit above zero is enough to show them.
                    If objBrowseFieldType = Constants.BrowseFieldType.ReservationScheduleGroups_GroupName OrElse _
                            objBrowseFieldType = Constants.BrowseFieldType.BookingDetailVirtualMeetingCode_ComboListText Then
                        ' Group and Virtual Meeting Code is part of TELLERA Academic
                        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAAcademic) AndAlso Variables.TELLERASettings.WebUserLimit <= 0 Then
                            blnHideField = True
                        End If
                    End If
                End If
            End If

            If Not blnHideField Then

                Select Case objBrowseFieldType
                    ' These six values are placeholders. Each expands into one row per
                    ' user-defined field definition of its parent type, rather than being a single
                    ' field.
                    Case Constants.BrowseFieldType.UserDefined1,
                        Constants.BrowseFieldType.EventDetails_UDF1_Text,
                        Constants.BrowseFieldType.BookingDetail_UserDefined1,
                        Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF1,
                        Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF2,
                        Constants.BrowseFieldType.CourseDetailFromDate

                        Select Case objBrowseFieldType
                            Case Constants.BrowseFieldType.UserDefined1
                                dvwData = List.UDFDefinitions(Constants.ParentType.ReservationSchedule)
                            Case Constants.BrowseFieldType.EventDetails_UDF1_Text
                                dvwData = List.UDFDefinitions(Constants.ParentType.ReservationGroup)
                            Case Constants.BrowseFieldType.BookingDetail_UserDefined1
                                dvwData = List.UDFDefinitions(Constants.ParentType.BookingDetail)
                            Case Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF1
                                dvwData = List.UDFDefinitions(Constants.ParentType.BookingLayout)
                            Case Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF2
                                dvwData = List.UDFDefinitions(Constants.ParentType.CourseDetailOccurrence)
                            Case Constants.BrowseFieldType.CourseDetailFromDate
                                dvwData = List.UDFDefinitions(Constants.ParentType.CourseDetails)
                            ' This branch cannot be reached, because the outer Case accepts only
                            ' the six values mapped above.
                            Case Else
                                dvwData = Nothing
                        End Select

                        For Each drwData In dvwData

                            ' User-defined field rows are added only in Reservation or Academic
                            ' browse mode. In any other mode, the placeholder adds nothing.
                            Select Case objFilter.BrowseMode
                                Case Constants.BrowseMode.Reservation, Constants.BrowseMode.Academic
                                Case Else
                                    Continue For
                            End Select

                            ' The search is a case-insensitive substring match on the definition's
                            ' description. A null description becomes an empty string, so it
                            ' matches only when the search box is empty.
                            If txtFieldSearch.Text <> String.Empty AndAlso Not Nz(drwData.Item("Description"), String.Empty).ToString.ToLower.Contains(txtFieldSearch.Text.ToLower) Then
                                Continue For
                            End If

                            drwMain = dtbData.NewRow

                            Select Case objBrowseFieldType
                                Case Constants.BrowseFieldType.UserDefined1
                                    drwMain.Item("Level") = "Reservation"
                                Case Constants.BrowseFieldType.EventDetails_UDF1_Text
                                    ' Group-level definitions take their level label from the
                                    ' configurable singular group title instead of a fixed word.
                                    drwMain.Item("Level") = Variables.TELLERASettings.GroupTitleSingular
                                Case Constants.BrowseFieldType.BookingDetail_UserDefined1
                                    drwMain.Item("Level") = "Booking Detail"
                                Case Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF1, Constants.BrowseFieldType.SpaceScheduleAssignments_LayoutUDF2
                                    drwMain.Item("Level") = "Booking"
                                Case Constants.BrowseFieldType.CourseDetailFromDate
                                    drwMain.Item("Level") = "Course"
                                Case Else
                                    drwMain.Item("Level") = String.Empty
                            End Select

                            drwMain.Item("Field") = drwData.Item("Description")
                            drwMain.Item("FieldID") = objBrowseFieldType
                            drwMain.Item("ID") = drwData.Item("ID")
                            drwMain.Item("FieldType") = drwData.Item("FieldType")
                            ' Built-in fields use Sequence 0, so adding one places user-defined
                            ' fields after the built-in fields of the same level. For example, a
                            ' definition with Sequence 0 sorts as 1.
                            drwMain.Item("Sequence") = drwData.Item("Sequence") + 1
                            drwMain.Item("MultiSelect") = drwData.Item("AllowMultiSelect")

                            dtbData.Rows.Add(drwMain)

                        Next

                        ' This skips the BrowseField construction below, since the placeholder
                        ' itself is not a selectable field.
                        Continue For
                End Select

                ' In calendar mode the calendar-item field is left out of the list.
                If Not blnCalendar OrElse objBrowseFieldType <> Constants.BrowseFieldType.ReservationScheduleDates_CalendarItem Then

                    ' The mode-specific BrowseField subclass supplies the Level and display name
                    ' shown for this field type.
                    Select Case objFilter.BrowseMode
                        Case Constants.BrowseMode.Reservation
                            objField = New BrowseFieldReservation(Nothing, objBrowseFieldType)
                        Case Constants.BrowseMode.Billing
                            objField = New BrowseFieldBilling(Nothing, objBrowseFieldType)
                        Case Constants.BrowseMode.Academic
                            objField = New BrowseFieldAcademic(Nothing, objBrowseFieldType)
                    End Select

                    With objField
                        ' A field type whose BrowseField reports an empty Level is not offered in
                        ' this mode.
                        If .Level <> String.Empty Then
                            If txtFieldSearch.Text = String.Empty OrElse .FieldName.ToLower.Contains(txtFieldSearch.Text.ToLower) Then
                                drwMain = dtbData.NewRow
                                drwMain.Item("Level") = .Level
                                drwMain.Item("Field") = .FieldName
                                drwMain.Item("FieldID") = .Field
                                ' Built-in fields are identified by FieldID alone, so ID is 0 and
                                ' FieldType stays null.
                                drwMain.Item("ID") = 0
                                drwMain.Item("Sequence") = 0
                                drwMain.Item("MultiSelect") = 0
                                dtbData.Rows.Add(drwMain)
                            End If
                        End If
                    End With

                End If

            End If

        Next

        objField = Nothing


        ' Sort data
        dvwData = New DataView(dtbData)
        ' Rows are grouped by level, then by sequence (built-in before user-defined), then
        ' alphabetically by field name.
        dvwData.Sort = "Level, Sequence, Field"
        dgvFields.DataSource = dvwData

        If Not blnFieldSearch Then

            ' Favorites
            Dim dtbFav As DataTable = dtbData.Clone
            Dim blnMatchMade As Boolean = False

            If dvwFavoriteFields.Count > 0 Then

                ' The outer loop follows the stored favorites order. A favorite whose field was
                ' hidden or filtered out above finds no match and does not appear.
                For Each drwData In dvwFavoriteFields

                    For Each drwMain In dtbData.Rows

                        ' A match needs both FieldID and ID, so two user-defined fields under the
                        ' same placeholder type are told apart by their definition ID.
                        If drwMain.Item("FieldID") = drwData.Item("FieldID") AndAlso drwMain.Item("ID") = drwData.Item("ID") Then

                            Dim drwNew As DataRow
                            drwNew = dtbFav.NewRow
                            drwNew.Item("Level") = drwMain.Item("Level")
                            drwNew.Item("Field") = drwMain.Item("Field")
                            drwNew.Item("FieldID") = drwMain.Item("FieldID")
                            drwNew.Item("ID") = drwMain.Item("ID")
                            drwNew.Item("FieldType") = drwMain.Item("FieldType")
                            drwNew.Item("Sequence") = drwMain.Item("Sequence")
                            drwNew.Item("MultiSelect") = drwMain.Item("MultiSelect")
                            dtbFav.Rows.Add(drwNew)

                            blnMatchMade = True
                            ' This leaves only the inner loop, so each favorite adds at most one
                            ' row even if duplicates existed.
                            Exit For

                        End If

                    Next

                Next

                ' The favorites tab is brought forward only when at least one favorite is still
                ' available.
                If blnMatchMade Then
                    ' At least one field match
                    tabFields.SelectedTab = tabFavorites
                End If

            End If

            dvwData = New DataView(dtbFav)
            dvwData.Sort = "Level, Sequence, Field"
            dgvFavorites.DataSource = dvwData

            ' This resets the row text color and greys out the first column, which is the Level
            ' column.
            With dgvFavorites
                .RowsDefaultCellStyle.ForeColor = Color.Empty
                .Columns.Item(0).DefaultCellStyle.ForeColor = SystemColors.ControlDarkDark
            End With

            ' The count in the caption comes from the grid rows after binding, so it shows only
            ' the favorites that matched.
            tabFavorites.Text = "Favorite Fields (" & dgvFavorites.Rows.Count & ")"

            ' Load Saved Filters
            LoadSavedFilters()

        End If

    End Sub

#End Region

#Region " Show and Hide "

    ''' <summary>
    ''' Returns False when no start date is chosen. Otherwise it fills or corrects the end date and
    ''' returns True. After an error, the function falls through to its default of False.
    ''' </summary>
    Private Function SetDates() As Boolean

        Try
            If Not DesignMode Then
                ' Both Date.MinValue and 1/2/1900 are treated as an empty date on either picker.
                If calDateStart.DateSelected = Date.MinValue OrElse calDateStart.DateSelected = #1/2/1900# Then
                    Return False
                Else
                    If calDateEnd.DateSelected = Date.MinValue OrElse calDateEnd.DateSelected = #1/2/1900# Then
                        ' A missing end date is set to the start date, which gives a one-day
                        ' range.
                        calDateEnd.DateSelected = calDateStart.DateSelected
                    End If
                    ' An end date before the start is pulled forward. For example, a start of 5
                    ' March and an end of 1 March become 5 March to 5 March.
                    If calDateStart.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected < calDateStart.DateSelected Then
                        calDateEnd.DateSelected = calDateStart.DateSelected
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function

#End Region

#Region " Specific Times "

    ''' <summary>
    ''' Specific times are allowed only for a set single-day range. The normal and quick search
    ''' panels are checked separately with the same rule.
    ''' </summary>
    Private Sub SetSpecificTimes()

        Try

            ' Normal Search
            If calDateStart.DateSelected <> Date.MinValue AndAlso calDateStart.DateSelected = calDateEnd.DateSelected Then
                chkUseSpecificTimes.Enabled = True
            Else
                ' Unchecking before disabling makes sure a disabled checkbox never leaves specific
                ' times turned on for a multi-day range.
                chkUseSpecificTimes.Checked = False
                chkUseSpecificTimes.Enabled = False
            End If

            ' Quick Search
            If calDateStartQuick.DateSelected <> Date.MinValue AndAlso calDateStartQuick.DateSelected = calDateEndQuick.DateSelected Then
                ' For example, a quick search from 3 June to 3 June enables the checkbox, while 3
                ' June to 4 June clears and disables it.
                chkUseSpecificTimesQuick.Enabled = True
            Else
                chkUseSpecificTimesQuick.Checked = False
                chkUseSpecificTimesQuick.Enabled = False
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
