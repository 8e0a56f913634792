' Supports a form that edits a browse filter: it chooses the filter's output fields, fills the
' lookup lists and controls, arranges the tabs, and runs the filter to show a preview.
' AddDisplayFields turns the rows picked in the available-fields grid into field objects on the
' filter held in TELLERAObject. It also marks the matching rows in dvwFields as selected, with
' sequence numbers. It then sets blnResetColumns, so the next GetData clears the results grid and
' its remembered header text. FillForm copies the filter's properties into the controls and
' enables or disables them by browse mode. GetData tags each shown field's column index with a
' format, runs the filter's SQL, and binds the rows with a count in the first header.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

#End Region

Partial Public Class frmDataExtractionEdit : Inherits EditForm

#Region " Functions "

#Region " Display Fields "

    Private Sub AddDisplayFields()

        Try
            Dim arrIDs As New ArrayList
            Dim iNewField As BrowseField = Nothing
            Dim iUDFNumber As Integer
            ' Sequences are handed out counting down from the last free slot. For example, with 5
            ' fields already selected and 3 rows picked, iSeq starts at 7 and the picked rows get
            ' 7, 6 and 5 in the order SelectedRows yields them.
            Dim iSeq As Integer = dgvSelected.Rows.Count + dgvAvailable.SelectedRows.Count - 1

            For Each row As DataGridViewRow In dgvAvailable.SelectedRows
                With row
                    ' The mode comes from the filter-type combo, not from the filter object, so it
                    ' picks the field subclass for whatever mode is currently shown on screen.
                    Select Case CType(cboFilterType.SelectedValue, BrowseMode)
                        Case BrowseMode.[Reservation], BrowseMode.[Sales]
                            ' Cell 2 holds the field type and cell 3 the UDF identifier. For UDF
                            ' types, FindFieldUDF looks for a field the filter already has for
                            ' that parent type and identifier; it may return Nothing, and the
                            ' block below handles that case.
                            Select Case CType(.Cells(2).Value, BrowseFieldType)
                                Case BrowseFieldType.ReservationUDFCharge
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Reservation, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.ReservationUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationControl, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.TeamUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Team, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.OrganizationUDFCharge
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Organization, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.CustomerUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Customer, CType(.Cells(3).Value, Integer))
                                Case Else
                                    ' Every non-UDF pick creates and adds a new field object. No
                                    ' existing field is looked up first.
                                    iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldReservation(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                            End Select

                            ' For a UDF that is not on the filter yet, the field takes the current
                            ' UDFCount as its number, and the count is then raised. For example,
                            ' with UDFCount at 2 the new field is numbered 2 and the count becomes
                            ' 3, so each new UDF gets a distinct number. A UDF already on the
                            ' filter is only made visible again, so it is never added twice.
                            If CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.ReservationUDFCharge OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.ReservationUDFControl OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.TeamUDFControl OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.OrganizationUDFCharge OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.CustomerUDFControl Then
                                If iNewField Is Nothing Then
                                    iUDFNumber = CType(TELLERAObject, BrowseFilter).UDFCount
                                    CType(TELLERAObject, BrowseFilter).UDFCount += 1
                                    iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldReservation(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                                    ' Cells 3, 1, 4 and 10 of the available row give the UDF's
                                    ' identifier, its cell-1 value, its UDF field type and its
                                    ' cell-10 value. Together with the number reserved above,
                                    ' these are passed to the new field.
                                    iNewField.SetFieldUDF(CType(.Cells(3).Value, Integer), .Cells(1).Value, CType(.Cells(4).Value, UDFFieldType), iUDFNumber, .Cells(10).Value)
                                Else
                                    iNewField.Show = True
                                End If
                            End If

                        ' Academic mode follows the same steps as Reservation and Sales, plus one
                        ' more UDF kind for locales. It builds BrowseFieldAcademic objects
                        ' instead.
                        Case BrowseMode.Academic
                            Select Case CType(.Cells(2).Value, BrowseFieldType)
                                Case BrowseFieldType.ReservationUDFCharge
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Reservation, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.ReservationUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationControl, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.TeamUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Team, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.OrganizationUDFCharge
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Organization, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.CustomerUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Customer, CType(.Cells(3).Value, Integer))
                                Case BrowseFieldType.LocaleUDFControl
                                    iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Locale, CType(.Cells(3).Value, Integer))
                                Case Else
                                    iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldAcademic(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                            End Select

                            If CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.ReservationUDFCharge OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.ReservationUDFControl OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.TeamUDFControl OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.OrganizationUDFCharge OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.CustomerUDFControl OrElse _
                            CType(.Cells(2).Value, BrowseFieldType) = BrowseFieldType.LocaleUDFControl Then
                                If iNewField Is Nothing Then
                                    iUDFNumber = CType(TELLERAObject, BrowseFilter).UDFCount
                                    CType(TELLERAObject, BrowseFilter).UDFCount += 1
                                    iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldAcademic(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                                    iNewField.SetFieldUDF(CType(.Cells(3).Value, Integer), .Cells(1).Value, CType(.Cells(4).Value, UDFFieldType), iUDFNumber, .Cells(10).Value)
                                Else
                                    iNewField.Show = True
                                End If
                            End If

                        ' Billing mode has no UDF handling: every pick adds a new
                        ' BrowseFieldBilling.
                        Case BrowseMode.Billing
                            iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldBilling(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))

                        Case BrowseMode.[Group]
                            ' In Group mode only this one field-type value goes down the UDF path,
                            ' under the ReservationControl parent. Every other type adds a plain
                            ' BrowseFieldGroup.
                            If CInt(.Cells(2).Value) = 3433 Then
                                iNewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationControl, CType(.Cells(3).Value, Integer))
                                If iNewField Is Nothing Then
                                    iUDFNumber = CType(TELLERAObject, BrowseFilter).UDFCount
                                    CType(TELLERAObject, BrowseFilter).UDFCount += 1
                                    iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldGroup(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                                    iNewField.SetFieldUDF(CType(.Cells(3).Value, Integer), .Cells(1).Value, CType(.Cells(4).Value, UDFFieldType), iUDFNumber, .Cells(10).Value)
                                Else
                                    iNewField.Show = True
                                End If
                            Else
                                iNewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldGroup(CType(TELLERAObject, BrowseFilter), CType(.Cells(2).Value, BrowseFieldType), True))
                            End If
                    End Select

                    ' The view is narrowed to the grid row's ID, and the row is marked only when
                    ' exactly one match is found. The sequence counter moves only on a match, so
                    ' unmatched rows leave no gaps. The row filter stays set after the loop.
                    dvwFields.RowFilter = "ID = " & .Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields(0)("Selected") = 1
                        dvwFields(0)("Sequence") = iSeq
                        iSeq -= 1
                    End If

                End With

            Next row

            ' Accepting changes commits the Selected and Sequence edits before SetDisplayFields
            ' rebuilds the lists from dvwFields.
            dvwFields.Table.AcceptChanges()
            SetDisplayFields()
            ' This flag makes the next GetData clear the results grid and re-read the first
            ' column's header, since the column set has changed.
            blnResetColumns = True
            DataChanged = True

        Catch ex As Exception
            ' If an exception is raised partway through, any fields already added to the filter
            ' stay there, and the remaining rows are skipped.
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the list of browse modes. Reservations and the group mode are always present; the
    ''' group entry uses the settings' singular title. Billing and Sales/Statistics need the billing
    ''' license key, and Academic needs the academic key. The view is sorted by Description, so the
    ''' order shown is alphabetical rather than insertion order. New and delete are turned off, so
    ''' bound controls cannot change the list.
    ''' </summary>
    Private Function BrowseModes() As DataView
        Dim dtaTable As New DataTable("Data")
        Dim dvwView As New DataView
        Dim drwRow As DataRow

        dtaTable.Columns.Add("Description", System.Type.GetType("System.String"))
        dtaTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

        'Reservations
        drwRow = dtaTable.NewRow
        drwRow(0) = "Reservations"
        drwRow(1) = BrowseMode.[Reservation]
        dtaTable.Rows.Add(drwRow)

        'Group Bookings
        drwRow = dtaTable.NewRow
        drwRow(0) = Variables.TELLERASettings.GroupTitleSingular
        drwRow(1) = BrowseMode.[Group]
        dtaTable.Rows.Add(drwRow)

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Billing_) Then
            'Billing
            drwRow = dtaTable.NewRow
            drwRow(0) = "Billing"
            drwRow(1) = BrowseMode.Billing
            dtaTable.Rows.Add(drwRow)

            'Sales/Statistics
            drwRow = dtaTable.NewRow
            drwRow(0) = "Sales/Statistics"
            drwRow(1) = BrowseMode.[Sales]
            dtaTable.Rows.Add(drwRow)

        End If

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Academic) Then
            'Academic
            drwRow = dtaTable.NewRow
            drwRow(0) = "Academic"
            drwRow(1) = BrowseMode.Academic
            dtaTable.Rows.Add(drwRow)

        End If

        dvwView.Table = dtaTable
        dvwView.Sort = "Description"
        dvwView.AllowNew = False
        dvwView.AllowDelete = False
        Return dvwView

    End Function

    ''' <summary>
    ''' Builds the navigator targets. The four base entries are always present. Course and Course
    ''' Dates are added only when the filter's FilterType is Academic at the time of the call, so
    ''' the list must be rebuilt if the filter type changes.
    ''' </summary>
    Private Function OpenNavigatorModes() As DataView
        Dim dtaTable As New DataTable("Data")
        Dim dvwView As New DataView
        Dim drwRow As DataRow

        dtaTable.Columns.Add("Description", System.Type.GetType("System.String"))
        dtaTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

        'None
        drwRow = dtaTable.NewRow
        drwRow(0) = "(none)"
        drwRow(1) = BrowseFilter.OpenNavigatorMode.None
        dtaTable.Rows.Add(drwRow)


        'Reservations
        drwRow = dtaTable.NewRow
        drwRow(0) = "Reservation"
        drwRow(1) = BrowseFilter.OpenNavigatorMode.Reservation
        dtaTable.Rows.Add(drwRow)

        'Booking
        drwRow = dtaTable.NewRow
        drwRow(0) = "Booking"
        drwRow(1) = BrowseFilter.OpenNavigatorMode.Booking
        dtaTable.Rows.Add(drwRow)

        'Service Order
        drwRow = dtaTable.NewRow
        drwRow(0) = "Service Order"
        drwRow(1) = BrowseFilter.OpenNavigatorMode.ServiceOrder
        dtaTable.Rows.Add(drwRow)

        If CType(TELLERAObject, BrowseFilter).FilterType = BrowseMode.Academic Then

            'Course
            drwRow = dtaTable.NewRow
            drwRow(0) = "Course"
            drwRow(1) = BrowseFilter.OpenNavigatorMode.Course
            dtaTable.Rows.Add(drwRow)

            'Course Dates
            drwRow = dtaTable.NewRow
            drwRow(0) = "Course Dates"
            drwRow(1) = BrowseFilter.OpenNavigatorMode.CourseDates
            dtaTable.Rows.Add(drwRow)


        End If

        dvwView.Table = dtaTable
        dvwView.Sort = "Description"
        dvwView.AllowNew = False
        dvwView.AllowDelete = False
        Return dvwView

    End Function

#End Region

    Protected Overrides Sub FillForm()

        Try

            ' The base class fills its part first; the filter-specific controls are then set from
            ' the same object.
            MyBase.FillForm()

            'Enable spell check
            MyBase.AddSpellCheckControls(txtDescription, txtChartTitle, txtChartFooter, txtVerticalAxisTitle, txtHorizontalAxisTitle, txtLegendHeader, txtLegendFooter)

            'Description tab
            txtDescription.Text = CType(TELLERAObject, BrowseFilter).Description
            cboFilterType.SelectedValue = CType(TELLERAObject, BrowseFilter).FilterType
            chkDisplayInBrowser.Checked = CType(TELLERAObject, BrowseFilter).DisplayInBrowser
            cboOpenInNavigator.SelectedValue = CType(TELLERAObject, BrowseFilter).OpenInNavigator
            cboUser.SelectedValue = CType(TELLERAObject, BrowseFilter).OwnerID

            ' TopRecords is tested as a Boolean, so any nonzero value turns on the top limit and
            ' copies the count. A zero value leaves both controls as they already were.
            If CType(TELLERAObject, BrowseFilter).TopRecords Then
                chkSelectTop.Checked = True
                numTop.Value = CType(TELLERAObject, BrowseFilter).TopRecords
            End If

            cboChartType.SelectedValue = CType(TELLERAObject, BrowseFilter).ChartType
            txtChartTitle.Text = CType(TELLERAObject, BrowseFilter).ChartTitle
            txtChartFooter.Text = CType(TELLERAObject, BrowseFilter).ChartFooter

            txtVerticalAxisTitle.Text = CType(TELLERAObject, BrowseFilter).VerticalAxisTitle
            txtHorizontalAxisTitle.Text = CType(TELLERAObject, BrowseFilter).HorizontalAxisTitle

            chkShowLegend.Checked = CType(TELLERAObject, BrowseFilter).ShowLegend
            cboLegendAlignment.SelectedValue = CType(TELLERAObject, BrowseFilter).LegendAlignment
            txtLegendHeader.Text = CType(TELLERAObject, BrowseFilter).LegendHeader
            txtLegendFooter.Text = CType(TELLERAObject, BrowseFilter).LegendFooter

            cboMarkerStyle.SelectedValue = CType(TELLERAObject, BrowseFilter).MarkerStyle
            cboMarkerSize.SelectedValue = CType(TELLERAObject, BrowseFilter).MarkerSize

            ' The navigator choice only matters when the filter shows in the browser, so its
            ' enabled state follows the checkbox.
            cboOpenInNavigator.Enabled = chkDisplayInBrowser.Checked
            lblOpenInNavigator.Enabled = chkDisplayInBrowser.Checked

            dgvResults.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvResults.TimeFormat = TELLERAUser.FormatTime

            'Field List
            SetFieldList()

            'Filter List
            SetFilterList()

            ' This runs after the line above, so it overrides it. Reservation and Academic may
            ' display in the browser. Billing may display, but its navigator is forced to the
            ' first entry and locked. All other modes are unchecked and locked out of the browser.
            Select Case CType(CType(TELLERAObject, BrowseFilter).BrowseMode, BrowseMode)

                Case BrowseMode.[Reservation], BrowseMode.Academic
                    chkDisplayInBrowser.Enabled = True
                    lblDisplayInBrowser.Enabled = True

                Case BrowseMode.Billing
                    chkDisplayInBrowser.Enabled = True
                    lblDisplayInBrowser.Enabled = True
                    cboOpenInNavigator.SelectedIndex = 0
                    cboOpenInNavigator.Enabled = False
                    lblOpenInNavigator.Enabled = False

                Case Else
                    chkDisplayInBrowser.Checked = False
                    chkDisplayInBrowser.Enabled = False
                    lblDisplayInBrowser.Enabled = False

            End Select

            'If the filter is a Sales/Statistics then enable the chart controls
            Select Case CType(CType(TELLERAObject, BrowseFilter).BrowseMode, BrowseMode)

                ' Chart settings are editable only for Sales. Every other mode has its chart type
                ' reset to VBar, whatever value was loaded above.
                Case BrowseMode.[Sales]
                    pnlChartType.Enabled = True

                Case Else
                    pnlChartType.Enabled = False
                    cboChartType.SelectedValue = ChartType.VBar

            End Select

            'users
            cboUser.Enabled = (TELLERAUser.Type = UserType.Master)

            ' When the filter has no user collection in memory, the users are loaded by the
            ' filter's ID. Otherwise the existing collection is reused, so edits not yet saved are
            ' kept. SetUsers runs after the items are assigned because it works from them.
            If CType(TELLERAObject, BrowseFilter).Users Is Nothing Then
                pikUsers.Items = List.Users(UserParentType.Filter, CType(TELLERAObject, BrowseFilter).ID)
            Else
                pikUsers.Items = CType(TELLERAObject, BrowseFilter).Users
            End If
            SetUsers()

            'Set Setup controls

            SetChart()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The seven tabs are removed only if the fields tab is present, then added back in a fixed
    ''' order after any tabs that remain. The users tab is included only when the numeric license
    ''' key 38 is held. Repeated calls therefore keep the same layout and never add duplicates.
    ''' </summary>
    Private Sub SetTabs()

        Try
            'remove the Tabpages and then re-add them using the license key

            If tabItem.TabPages.Contains(tabFields) Then
                tabItem.TabPages.Remove(tabFields)
                tabItem.TabPages.Remove(tabFilter)
                tabItem.TabPages.Remove(tabSort)
                tabItem.TabPages.Remove(tabChart)
                tabItem.TabPages.Remove(tabUsers)
                tabItem.TabPages.Remove(tabResults)
                tabItem.TabPages.Remove(tabAudit)
            End If

            If Variables.TELLERASettings.LicenseKeys.Contains(38) Then
                'Only display the Users tab if the license key is present -- Organizer Security
                tabItem.TabPages.AddRange(New TabPage() {tabFields, tabFilter, tabSort, tabChart, tabUsers, tabResults, tabAudit})

            Else

                tabItem.TabPages.AddRange(New TabPage() {tabFields, tabFilter, tabSort, tabChart, tabResults, tabAudit})
            End If

            ' The description tab is selected last, so the form always opens on it.
            tabItem.SelectedTab = tabDescription

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Results "

    Private Sub GetData()

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim iCount As Integer
            tabItem.SelectedTab = tabResults
            Dim iData As New DataAccessComponent()
            Dim strSQL As String = String.Empty

            ' After the field list changes, the grid is cleared and the stored header text is
            ' reset, so both are rebuilt from the new columns.
            If blnResetColumns Then
                strFirstColumnText = String.Empty
                dgvResults.Clear(True)
            End If

            ' iCount tracks the grid column index of each shown field. Hidden fields take no
            ' index, and the format lists receive the index rather than the field.
            For Each iField As BrowseField In CType(TELLERAObject, BrowseFilter).Fields

                If iField.Show Then

                    With iField

                        Select Case .Field

                            Case BrowseFieldType.RestrictReservation, BrowseFieldType.ReservationCreationDate, BrowseFieldType.LastUpdateDate, BrowseFieldType.BookingDate, BrowseFieldType.[FirstBooking], BrowseFieldType.[LastBooking], BrowseFieldType.CancelDate, BrowseFieldType.InvoiceDate, BrowseFieldType.InvoiceDueDate, BrowseFieldType.PaymentDate, BrowseFieldType.TermStartDate, BrowseFieldType.TermEndDate, BrowseFieldType.CourseStartDate, BrowseFieldType.CourseEndDate, BrowseFieldType.MeetingStartDate, BrowseFieldType.MeetingEndDate
                                dgvResults.DateColumns.Add(iCount)
                            Case BrowseFieldType.ReservationSetupTime, BrowseFieldType.ReservationStartTime, BrowseFieldType.ReservationEndTime, BrowseFieldType.ReservationTeardownTime, BrowseFieldType.ReservationLastUpdateTime, BrowseFieldType.TotalTime, BrowseFieldType.CourseStartTime, BrowseFieldType.CourseEndTime
                                dgvResults.TimeColumns.Add(iCount)
                            Case BrowseFieldType.PercentUsed, BrowseFieldType.PercentEnrolled, BrowseFieldType.PercentCapacity
                                dgvResults.PercentColumns.Add(iCount)
                            Case BrowseFieldType.ChargeRate, BrowseFieldType.AdjustmentRate, BrowseFieldType.AttendeeRate, BrowseFieldType.EstimatedCharge, BrowseFieldType.ActualCharge, BrowseFieldType.TotalCharge, BrowseFieldType.Deposit, BrowseFieldType.BudgetAmount, BrowseFieldType.ActualAmount, BrowseFieldType.ForecastAmount, BrowseFieldType.Revenue, BrowseFieldType.InvoiceAmount, BrowseFieldType.PaymentAmount
                                dgvResults.MoneyColumns.Add(iCount)

                            Case BrowseFieldType.Attendees, BrowseFieldType.ActualAttendees
                                dgvResults.DecimalColumns.Add(iCount)


                            ' A shown UDF field moves the index by two, not one. For example, with
                            ' shown fields Date, UDF and Money, Date is tagged at 0, the UDF
                            ' covers 1 and 2, Money is tagged at 3, and ColumnsVisible becomes 4.
                            Case BrowseFieldType.UDF
                                iCount += 1
                            Case Else
                                'do nothing

                        End Select

                    End With

                    iCount += 1

                End If

            Next

            dgvResults.ColumnsVisible = iCount
            ' The whole query text comes from the filter object; strSQL only starts out empty.
            strSQL += CType(TELLERAObject, BrowseFilter).GetSQL(0)

            Dim dvwResults As DataView = iData.Retrieve(strSQL, Nothing)

            ' Audit date values are set on the retrieved view before it is bound, so the grid
            ' shows them on its first display.
            SetAuditDateValues(dvwResults)

            dgvResults.DataSource = dvwResults


            ' The header text without a count is stored only once. Each run then appends the count
            ' to the stored text, so counts never pile up. For example, "Name" with 12 rows
            ' becomes "Name (12)" instead of "Name (12) (12)" on the next run.
            If strFirstColumnText = String.Empty Then
                strFirstColumnText = dgvResults.Columns(0).HeaderText
            End If

            dgvResults.Columns(0).HeaderText = strFirstColumnText & " (" & dgvResults.Rows.Count & ")"


            ' The first column is auto-sized only when there is more than one visible column and
            ' no saved column layout, so a layout the user has saved is not overwritten.
            If dgvResults.ColumnsVisible > 1 AndAlso Not dgvResults.ColumnsSaved Then
                dgvResults.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' The notice appears only when exactly 100 rows come back.
            lbl100Records.Visible = (dgvResults.Rows.Count = 100)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset on the error path as well, so a failed query does not leave the
            ' wait cursor showing.
            Me.Cursor = Cursors.Default
            ErrorHandler(ex)
        End Try


    End Sub

#End Region

End Class
