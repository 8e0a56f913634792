' Runs the dashboard's current browse query and feeds the results to the grid, a chart report or
' an export. GetData is the central path: it validates the date panel, calls SetFilterSimple to
' turn the date, time and menu choices into filters on objCurrentFilter, decides the row limit,
' tags grid columns for formatting, then runs the SQL through a progress dialog and binds its
' results. SetDomain rebuilds the academic domain and term filters and then also calls
' SetFilterSimple, while SetStartEndDates, SetSpecificTimes and SetTimes keep the date and time
' controls consistent with one another. ChartData and Export reuse the grid that GetData fills.
' Most checks treat a date or time of Nothing or #1/2/1900# as unset.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects

Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Drawing
Imports ActiveReports.Design
Imports WinFormHtmlEditor.StoredItems
Imports DevExpress.Data
Imports DevExpress.XtraReports.Design


Partial Public Class frmDashboard
    Inherits GenericForm

    ''' <summary>
    ''' Refreshes the grid from objCurrentFilter. Any validation failure, cancel or query error
    ''' leaves the method early, and the Finally block restores the cursor on every exit from the
    ''' Try, including those early Exit Sub calls.
    ''' </summary>
    Private Sub GetData()

        Try
            If objCurrentFilter Is Nothing Then Exit Sub
            'add validation for start and end dates
            'if using date/time, get both start date and time
            If (Me.pnlDates.Visible AndAlso Not Me.pnlAcademic.Visible) Then 'Has Date/Time Options
                If Me.calDateStart.DateSelected = Nothing Then
                    MessageBox.Show("Start Date is required.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
                If Me.pnlTimes.Visible Then
                    ' Both times must be real values; Nothing or #1/2/1900# in either picker stops
                    ' the query.
                    If Me.timStartingTime.TimeSelected = Nothing OrElse Me.timStartingTime.TimeSelected = #1/2/1900# OrElse _
                        Me.timEndingTime.TimeSelected = Nothing OrElse Me.timEndingTime.TimeSelected = #1/2/1900# Then
                        MessageBox.Show("Times are required.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End If
                ' A missing end date becomes the start date, so the query covers a single day.
                If Me.calDateEnd.DateSelected = Nothing Then
                    Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
                End If
                SetFilterSimple()
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim objDAC As New TELLERA.Common.DataAccessComponent
            Dim strSQL As String = String.Empty

            'Reset the grid
            dgvResults.Clear(True)

            Dim objField As BrowseField
            Dim lngColCount As Integer, strTitle As String = String.Empty

            lblNumberOfRecords.Visible = False
            ' The user's preview limit applies only when the filter has no TopRecords of its own
            ' and is not a custom query. For example, a user limit of 500 with TopRecords 0 sets
            ' NumberOfRecords to 500 and Preview to True, while TopRecords 100 wins over the user
            ' limit and turns Preview off.
            If TELLERAUser.QueryBuilderNumberOfRecords <> 0 AndAlso objCurrentFilter.TopRecords = 0 _
                AndAlso objCurrentFilter.BrowseMode <> BrowseMode.CustomQuery Then
                objCurrentFilter.NumberOfRecords = TELLERAUser.QueryBuilderNumberOfRecords
                objCurrentFilter.Preview = True
                lblNumberOfRecords.Text = "Only first " & TELLERAUser.QueryBuilderNumberOfRecords & " records are shown"
            Else
                objCurrentFilter.NumberOfRecords = objCurrentFilter.TopRecords
                objCurrentFilter.Preview = False
                ' NumberOfRecords is an Integer tested as a Boolean, so any nonzero limit sets the
                ' label text; the label still stays hidden until the row count check at the end.
                If objCurrentFilter.NumberOfRecords Then
                    lblNumberOfRecords.Text = "Only first " & objCurrentFilter.TopRecords & " records are shown" 'show this label if we return only the specified number of records
                End If
            End If

            ' lngColCount walks the columns in the order the shown fields appear, and each typed
            ' list records the index where that field's column sits so the grid can format it as a
            ' date, time, percent, money or decimal.
            For Each objField In objCurrentFilter.Fields
                If objField.Show Then

                    Select Case objField.Field
                        'Date/Time Fields
                        Case BrowseFieldType.ReservationDateCreated, BrowseFieldType.OutlookDateTime, BrowseFieldType.CatalogDateCreated, _
                                BrowseFieldType.UserDateCreated, BrowseFieldType.UserDateModified, BrowseFieldType.HistoryReservationStart, _
                                BrowseFieldType.DateArchived, BrowseFieldType.DateDeleted, BrowseFieldType.DateEmailSent, _
                                BrowseFieldType.OutlookStatusStartDate, BrowseFieldType.OutlookStatusEndDate, _
                                BrowseFieldType.OrderBillingCreditDateTime, BrowseFieldType.OrderBillingDebitDateTime, _
                                BrowseFieldType.OrderBillingExpirationDate, BrowseFieldType.BillingPayPeriodDate, BrowseFieldType.OrderDateUpdated
                            dgvResults.DateColumns.Add(lngColCount)

                        Case BrowseFieldType.ReservationEndDateTime, BrowseFieldType.ReservationStartDateTime, _
                                BrowseFieldType.ReservationStartTime, BrowseFieldType.ReservationEndTime, _
                                BrowseFieldType.ReservationDefaultStartDateTime, BrowseFieldType.ReservationDefaultEndDateTime, _
                                BrowseFieldType.RoomReviewReservationDateTime, BrowseFieldType.RoomReviewSetupDateTime

                            dgvResults.TimeColumns.Add(lngColCount)

                        Case BrowseFieldType.ReservationProgressPercent, BrowseFieldType.BillingPayPeriodPercent, BrowseFieldType.OrderBillingDiscountPercent

                            dgvResults.PercentColumns.Add(lngColCount)

                        'Money Fields
                        Case BrowseFieldType.OrderBillingUnitCost, BrowseFieldType.OrderBillingTotalCost, BrowseFieldType.ChargeBillingRate, _
                            BrowseFieldType.ChargeBillingExtendedCost, BrowseFieldType.EquipmentCost, _
                            BrowseFieldType.EquipmentReplacementCost, BrowseFieldType.ReservationOriginalCost, _
                            BrowseFieldType.ReservationNewCost, BrowseFieldType.OrderBookingOriginalCost, BrowseFieldType.OrderBookingNewCost, _
                            BrowseFieldType.OrderBuildingOriginalItemCost, BrowseFieldType.OrderBuildingNewItemCost, _
                            BrowseFieldType.ReservationFinalCost

                            dgvResults.MoneyColumns.Add(lngColCount)

                        Case BrowseFieldType.CampusBillingRate, BrowseFieldType.CampusBillingQuantity
                            dgvResults.DecimalColumns.Add(lngColCount)

                        ' A ReservationID field advances the index by two, once here and once
                        ' below, so every later field's column index moves one extra position.
                        Case BrowseFieldType.ReservationID
                            lngColCount += 1
                    End Select
                    lngColCount += 1
                End If

            Next
            ' The final count, including the extra ReservationID position, tells the grid how many
            ' columns count as visible.
            dgvResults.ColumnsVisible = lngColCount
            ' strSQL starts empty, so this is exactly the SQL the filter generates.
            strSQL &= objCurrentFilter.GetSQL(0)
            ' The progress dialog runs the query modally over the MDI parent; its result, error
            ' flag and data set are all read before it is disposed.
            Dim progress As New frmQueryProgress(strSQL)
            If progress.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.Cancel Then
                progress.Dispose()
                MessageBox.Show("Query has been cancelled.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' When the dialog flags errors the method stops without binding anything, leaving the
            ' grid cleared.
            If progress.Errors Then
                progress.Dispose()
                Exit Sub
            End If

            dgvResults.DataSource = progress.Results
            progress.Dispose()
            progress = Nothing

            ' strTitle is still empty at this point, so the first column's own header is taken and
            ' then suffixed with the row count; for example "Name" with 42 rows becomes "Name
            ' (42)".
            If strTitle = String.Empty Then
                strTitle = dgvResults.Columns(0).HeaderText
            End If

            dgvResults.Columns(0).HeaderText = strTitle & " (" & dgvResults.Rows.Count & ")"

            ' Auto-sizing the first column is skipped when there is only one column or when
            ' ColumnsSaved is set, so existing widths are kept in that case.
            If dgvResults.ColumnsVisible > 1 Then
                If Not dgvResults.ColumnsSaved Then
                    dgvResults.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If
            ' The limit label appears only when the grid holds exactly as many rows as the limit
            ' that applied, since the query may have had more; e.g. a user limit of 500 with
            ' TopRecords 0 and 500 rows shows it, while 499 rows do not.
            Dim num As Integer = objCurrentFilter.TopRecords
            If num = 0 Then
                num = TELLERAUser.QueryBuilderNumberOfRecords
            End If
            If num <> 0 AndAlso dgvResults.Rows.Count = num Then
                lblNumberOfRecords.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Normalizes the start and end date pickers and returns False when there is no usable start
    ''' date. A missing end date copies the start, and an end before the start is raised to the
    ''' start, e.g. start 3/10 and end 3/8 become 3/10 to 3/10. In design mode the pickers are left
    ''' alone and True is returned; if an exception is handled, the function falls through and
    ''' returns False.
    ''' </summary>
    Private Function SetStartEndDates() As Boolean

        Try
            If Not Me.DesignMode Then
                If (Me.calDateStart.DateSelected = Nothing OrElse Me.calDateStart.DateSelected = #1/2/1900#) Then
                    Return False
                End If
                If Me.calDateEnd.DateSelected = Nothing OrElse Me.calDateEnd.DateSelected = #1/2/1900# Then
                    Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
                End If
                If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso _
                   Me.calDateEnd.DateSelected < Me.calDateStart.DateSelected Then
                    Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
                End If
            End If
            Return True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function
    ''' <summary>
    ''' Specific times are allowed only for a single-day range: the checkbox is enabled when start
    ''' and end are the same set date, otherwise it is unchecked and disabled so time filters cannot
    ''' be applied across several days.
    ''' </summary>
    Private Sub SetSpecificTimes()
        Try
            If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected = Me.calDateEnd.DateSelected Then
                Me.chkUseSpecificTimes.Enabled = True
            Else
                Me.chkUseSpecificTimes.Checked = False
                Me.chkUseSpecificTimes.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Translates the date pickers, time pickers and the mnuBookingStartsOrEnds menu item into
    ''' filters on objCurrentFilter, reusing fields that FindField locates and adding new ones
    ''' otherwise. With the menu item checked outside History mode the range is split into an upper
    ''' bound and a lower bound on separate fields; otherwise the mode's single date field gets a
    ''' Between filter.
    ''' </summary>
    Private Sub SetFilterSimple()
        If objCurrentFilter Is Nothing Then Exit Sub

        Dim fldDateTimeFilter As BrowseField = Nothing

        ' Upper bound: ReservationEndDateTime must be at or before the end of the range; when
        ' either date is unset, the filter of an existing field is reset instead.
        If Me.mnuBookingStartsOrEnds.Checked AndAlso objCurrentFilter.BrowseMode <> BrowseMode.History Then
            fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.ReservationEndDateTime, False)
            If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso _
                Me.calDateEnd.DateSelected <> #1/2/1900# Then
                If fldDateTimeFilter Is Nothing Then
                    fldDateTimeFilter = objCurrentFilter.AddField(New BrowseFieldReservation(objCurrentFilter, BrowseFieldType.ReservationEndDateTime, False), False)
                End If
                If Me.chkUseSpecificTimes.Checked Then
                    fldDateTimeFilter.DateAndTime = True
                    fldDateTimeFilter.SetFilter(BrowseOperator.LessThanEqual, Format(CombineDateTime(Me.calDateEnd.DateSelected, Me.timEndingTime.TimeSelected), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
                Else
                    fldDateTimeFilter.DateAndTime = False
                    ' Without specific times the end date is pushed to 23:59 so the whole last day
                    ' counts; e.g. 3/15 00:00 plus 1439 minutes gives 3/15 23:59.
                    fldDateTimeFilter.SetFilter(BrowseOperator.LessThanEqual, Format(Me.calDateEnd.DateSelected.AddMinutes(1439), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
                End If

            Else
                If Not (fldDateTimeFilter Is Nothing) Then
                    fldDateTimeFilter.ResetFilter()
                End If
            End If
            ' Lower bound field: Reservation and Archive modes reuse ReservationDateCreated when
            ' present, trying FindField with its default first and then with False.
            Select Case objCurrentFilter.BrowseMode
                Case BrowseMode.History
                    fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.HistoryReservationStart)
                    If fldDateTimeFilter Is Nothing Then
                        fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.HistoryReservationStart, False)
                    End If
                Case BrowseMode.[Reservation], BrowseMode.Archive
                    fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.ReservationDateCreated)
                    If fldDateTimeFilter Is Nothing Then
                        fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.ReservationDateCreated, False)
                    End If
            End Select
            ' This check does not test BrowseMode. In History mode with the menu item checked, the
            ' lower bound lands on HistoryReservationStart.
            If Me.mnuBookingStartsOrEnds.Checked AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> #1/2/1900# AndAlso Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# Then
                ' A ReservationStartDateTime field is added only when no field was found above.
                If fldDateTimeFilter Is Nothing Then
                    fldDateTimeFilter = objCurrentFilter.AddField(New BrowseFieldReservation(objCurrentFilter, BrowseFieldType.ReservationStartDateTime, False), False)
                End If
                ' With times, the lower bound is strictly after the combined start date and time;
                ' without them, it is on or after the start date, formatted as a short date.
                If Me.chkUseSpecificTimes.Checked Then
                    fldDateTimeFilter.DateAndTime = True
                    fldDateTimeFilter.SetFilter(BrowseOperator.GreaterThan, Format(CombineDateTime(Me.calDateStart.DateSelected, Me.timStartingTime.TimeSelected), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
                Else
                    fldDateTimeFilter.DateAndTime = False
                    fldDateTimeFilter.SetFilter(BrowseOperator.GreaterThanOrEqualTo, Format(Me.calDateStart.DateSelected, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort))
                End If
            Else
                If Not (fldDateTimeFilter Is Nothing) Then
                    fldDateTimeFilter.ResetFilter()
                End If
            End If

        Else
            ' Single-field path: History filters HistoryReservationStart, Reservation and Archive
            ' filter ReservationDateCreated, and other modes get no date filter from this branch.
            Select Case objCurrentFilter.BrowseMode
                Case BrowseMode.History
                    fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.HistoryReservationStart)
                    If fldDateTimeFilter Is Nothing Then
                        fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.HistoryReservationStart, False)
                    End If
                Case BrowseMode.[Reservation], BrowseMode.Archive
                    fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.ReservationDateCreated)
                    If fldDateTimeFilter Is Nothing Then
                        fldDateTimeFilter = objCurrentFilter.FindField(BrowseFieldType.ReservationDateCreated, False)
                    End If
            End Select

            If objCurrentFilter.BrowseMode = BrowseMode.History OrElse objCurrentFilter.BrowseMode = BrowseMode.[Reservation] _
                OrElse objCurrentFilter.BrowseMode = BrowseMode.Archive Then

                If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# AndAlso _
                    Me.calDateEnd.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> #1/2/1900# Then

                    ' History mode adds its field as a BrowseFieldBilling, the other two modes as
                    ' a BrowseFieldReservation.
                    If fldDateTimeFilter Is Nothing Then
                        Select Case objCurrentFilter.BrowseMode
                            Case BrowseMode.History
                                fldDateTimeFilter = objCurrentFilter.AddField(New BrowseFieldBilling(objCurrentFilter, BrowseFieldType.HistoryReservationStart, False), False)
                            Case BrowseMode.[Reservation], BrowseMode.Archive
                                fldDateTimeFilter = objCurrentFilter.AddField(New BrowseFieldReservation(objCurrentFilter, BrowseFieldType.ReservationDateCreated, False), False)
                        End Select
                    End If
                    fldDateTimeFilter.DateAndTime = Me.chkUseSpecificTimes.Checked
                    'only use date/time if checkbox is checked
                    If Me.chkUseSpecificTimes.Checked Then
                        fldDateTimeFilter.DateAndTime = True
                        fldDateTimeFilter.SetFilter(BrowseOperator.Between, _
                        Format(CombineDateTime(Me.calDateStart.DateSelected, Me.timStartingTime.TimeSelected), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(Me.calDateEnd.DateSelected, Me.timEndingTime.TimeSelected), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
                    Else
                        fldDateTimeFilter.DateAndTime = False
                        fldDateTimeFilter.SetFilter(BrowseOperator.Between, Format(Me.calDateStart.DateSelected, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort), Format(Me.calDateEnd.DateSelected, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
                    End If

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the time panel only while specific times are checked, and seeds both pickers with the
    ''' user's default start and end times when both still hold #1/2/1900#; if only one is unset,
    ''' neither is changed.
    ''' </summary>
    Private Sub SetTimes()

        Try
            Me.pnlTimes.Visible = Me.chkUseSpecificTimes.Checked
            If Me.chkUseSpecificTimes.Checked Then
                If Me.timStartingTime.TimeSelected = #1/2/1900# AndAlso Me.timEndingTime.TimeSelected = #1/2/1900# Then
                    Me.timStartingTime.TimeSelected = TELLERAUser.DefaultStartTime
                    Me.timEndingTime.TimeSelected = TELLERAUser.DefaultEndTime
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the academic domain and term filters from the two combo boxes, then reapplies the
    ''' date filters through SetFilterSimple. With no domain chosen, the first list item is selected
    ''' so the domain filter always gets a value.
    ''' </summary>
    Private Sub SetDomain()
        Dim fldFilter As BrowseField
        Try
            If (Me.cboDomain.CheckValueSelected = Constants.EMSIDNothing) Then
                Me.cboDomain.SelectedIndex = 0
            End If
            Dim intDomainId As Integer = CInt(Me.cboDomain.SelectedValue)
            Dim strDomainName As String = Me.cboDomain.Text
            ' A missing domain field is added and marked as an advanced filter before its Equal
            ' filter is set to the selected id, with the display name passed along.
            fldFilter = objCurrentFilter.FindField(BrowseFieldType.AcademicDomain, True)
            If fldFilter Is Nothing Then
                fldFilter = objCurrentFilter.AddField(New BrowseFieldAcademic(objCurrentFilter, BrowseFieldType.AcademicDomain, False), False)
                fldFilter.AdvancedFilter = True
            End If
            fldFilter.SetFilter(BrowseOperator.Equal, intDomainId, Nothing, strDomainName)

            Dim intTermId As Integer
            ' The term name is read before the term list is rebound for the new domain, so the
            ' previous choice can be restored by name; when there was none, the user's default
            ' term id is selected instead.
            Dim strTermName As String = Me.cboTerm.Text
            Me.cboTerm.DataSource = Common.List.CampusTerms(CInt(Me.cboDomain.SelectedValue), True, True, TELLERAUser.Type, TELLERAUser.AcademicType)
            If strTermName <> String.Empty Then
                Me.cboTerm.Text = strTermName
            Else
                Me.cboTerm.SelectedValue = TELLERAUser.DefaultDomainTermID
            End If

            ' -1 marks no term: in that case the term field is removed from the filter rather than
            ' set, so no term condition remains.
            If Me.cboTerm.CheckValueSelected = Constants.EMSIDNothing Then
                Me.cboTerm.SelectedValue = -1
            End If

            intTermId = CInt(Me.cboTerm.CheckValueSelected)
            strTermName = Me.cboTerm.Text
            fldFilter = objCurrentFilter.FindField(BrowseFieldType.AcademicTerm, True)
            If intTermId <> -1 Then
                If fldFilter Is Nothing Then
                    fldFilter = objCurrentFilter.AddField(New BrowseFieldAcademic(objCurrentFilter, BrowseFieldType.AcademicTerm, False), False)
                    fldFilter.AdvancedFilter = True
                End If
                fldFilter.SetFilter(BrowseOperator.Equal, intTermId, Nothing, strTermName)
            Else
                If fldFilter IsNot Nothing Then
                    objCurrentFilter.RemoveField(fldFilter)
                End If
            End If

            SetFilterSimple()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Reruns the query through GetData and then hands the grid, filter, description and report
    ''' comment to a chart report; an empty result raises an exception with the message "No data to
    ''' print.", which ErrorHandler receives, and no report is built.
    ''' </summary>
    Private Sub ChartData()

        Try
            If objCurrentFilter Is Nothing Then Exit Sub
            Call GetData()

            If dgvResults.Rows.Count = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            End If

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim rpt As New rptQueryBuilderChart

            rpt.ReportName = objCurrentFilter.Description
            rpt.ChartDataGridView = Me.dgvResults
            rpt.BrowseFilter = objCurrentFilter

            rpt.ReportComment = BuildReportComment()

            Me.Report = rpt
            Me.RunReport()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Exports the grid to XML when blnXML is True, otherwise to Excel, titled with the filter
    ''' description. The query runs only when the grid has no data source yet, so an existing result
    ''' is exported as shown rather than refreshed.
    ''' </summary>
    Private Sub Export(ByVal blnXML As Boolean)

        Try
            If objCurrentFilter Is Nothing Then Exit Sub

            If dgvResults.DataSource Is Nothing Then Call GetData()

            Me.Cursor = Cursors.WaitCursor
            If blnXML Then
                OutputToXML(dgvResults, objCurrentFilter.Description)
            Else
                OutputToExcel(dgvResults, objCurrentFilter.Description)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
