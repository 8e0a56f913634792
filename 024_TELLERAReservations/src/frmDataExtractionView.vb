' Shows the rows a saved query filter (a BrowseFilter) returns in a DevExpress grid, and lets the
' user narrow them by date range, time of day, or campus domain and term before printing, charting
' or exporting. The filter object is the shared state. The date, time, domain and term controls
' each write into its fields through SetFilterSimple, SetDomain and the term handler. GetData then
' asks the filter for its SQL and loads the result into the grid. FillForm must run first, because
' it supplies or builds the filter and chooses which panels apply to the filter's browse mode.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports DevExpress.XtraEditors.Controls

Public Class frmDataExtractionView

  Public Sub New()
    ' This constructor leaves objCurrentFilter as Nothing, so FillForm must build the filter from
    ' TELLERAParentID.
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

#Region " Form Specific "

  ''' <summary>
  ''' Holds the filter whose fields this form edits and whose SQL GetData runs. It is set by the
  ''' filter-taking constructor or built in FillForm. Nearly every other method reads it, so it must
  ''' exist before any handler fires.
  ''' </summary>
  Private objCurrentFilter As BrowseFilter
  ''' <summary>
  ''' True only while SetDates is assigning preset dates. Any date-validation handler that runs
  ''' during that time keeps the chosen preset instead of switching the dates combo to Specific.
  ''' SetDates clears the flag in its Finally block, even on error.
  ''' </summary>
  Private blnSettingDates As Boolean
#End Region
#Region " Control Events "

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
    ' The point is in pnlResults client coordinates. Placing it at the button's bottom-left edge
    ' opens the menu just under the button when the button sits on that panel.
    Me.ctxExport.Show(Me.pnlResults, New Point(btnExport.Left, btnExport.Top + btnExport.Height))
  End Sub

  Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
    Me.GetData()
  End Sub

  ''' <summary>
  ''' SetTimes must run before the filter is rebuilt, because SetFilterSimple reads the check state
  ''' and any default times that SetTimes fills in.
  ''' </summary>
  Private Sub chkUseSpecificTimes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseSpecificTimes.CheckedChanged
    Me.SetTimes()
    Me.SetFilterSimple()
  End Sub

  Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    Try
      ' With no results loaded, printing runs the query first. The report title comes from the
      ' filter description and the comment from the current dates.
      If Me.grdData.DataSource Is Nothing Then
        Me.GetData()
      End If
      Me.PrintList(Me.objCurrentFilter.Description, Me.gvData, Me.BuildReportComment)
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' A hand-edited start date marks the preset as Specific, tidies the end date, re-checks whether
  ''' times are allowed, and rewrites the filter. Nothing is re-queried until GetData runs.
  ''' </summary>
  Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated
    Try
      If Not Me.blnSettingDates Then Me.cboDates.SelectedValue = TELLERA.Common.Constants.DatesType.Specific
      Me.SetStartEndDates()
      Me.SetSpecificTimes()
      Me.SetFilterSimple()
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub calDateEnd_DateValidated() Handles calDateEnd.DateValidated
    Try

      If Not Me.blnSettingDates Then Me.cboDates.SelectedValue = TELLERA.Common.Constants.DatesType.Specific
      ' Nothing for a Date is its default value, so the second test skips the check when no end
      ' date is chosen. Example: start on the 10th and end on the 5th shows the message, resets
      ' the end to the 10th and returns focus to the end picker.
      If Me.calDateEnd.DateSelected < Me.calDateStart.DateSelected AndAlso Me.calDateEnd.DateSelected <> Nothing Then
        Windows.Forms.MessageBox.Show("End Date cannot be earlier than Start Date", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
        Me.SelectControl(Me.calDateEnd)
      End If
      Me.SetSpecificTimes()
      Me.SetFilterSimple()
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Either academic picker rebuilds the academic date-range field. Exceptions from SetFilterSimple
  ''' are not caught here.
  ''' </summary>
  Private Sub calAcademicStartDate_DateValidated() Handles calAcademicStartDate.DateValidated, calAcademicEndDate.DateValidated
    Me.SetFilterSimple()
  End Sub

  Private Sub mnuIncludeComboRoomComponents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIncludeComboRoomComponents.Click
    Try
      ' Clearing the filter and reloading it by its own ID rebuilds its fields under the new
      ' combo-room setting. The grid keeps its old rows until GetData runs again.
      Me.mnuIncludeComboRoomComponents.Checked = Not Me.mnuIncludeComboRoomComponents.Checked
      Me.objCurrentFilter.IncludeComboRoomComponents = Me.mnuIncludeComboRoomComponents.Checked
      Me.objCurrentFilter.Clear()
      Me.objCurrentFilter.Load(Me.objCurrentFilter.ID)
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub frmDataExtractionView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    Try
      ' Saves the record-count choice to the user's settings on close. If no count item is
      ' checked, the saved count stays as it was. Example: mnu500 saves 500, and mnuUnlimited
      ' saves 0, which GetData treats as no saved cap.
      TELLERAUser.QueryBuilderIncludeComboRoomComponents = Me.mnuIncludeComboRoomComponents.Checked
      If Me.mnu100.Checked Then
        TELLERAUser.QueryBuilderNumberOfRecords = 100
      ElseIf Me.mnu250.Checked Then
        TELLERAUser.QueryBuilderNumberOfRecords = 250
      ElseIf Me.mnu500.Checked Then
        TELLERAUser.QueryBuilderNumberOfRecords = 500
      ElseIf Me.mnu1000.Checked Then
        TELLERAUser.QueryBuilderNumberOfRecords = 1000
      ElseIf Me.mnuUnlimited.Checked Then
        TELLERAUser.QueryBuilderNumberOfRecords = 0
      End If
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub frmDataExtractionView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Moving focus to the Close button takes it off any editor still in use, so WinForms validates
    ' that editor before the form closes.
    Me.btnClose.Focus()
  End Sub

  ''' <summary>
  ''' FillForm supplies the filter, configures the panels and may run the first query.
  ''' </summary>
  Private Sub frmDataExtractionView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.FillForm()
  End Sub

  Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu250.Click, mnu500.Click, mnu1000.Click, mnuUnlimited.Click
    ' All five record-count items share this handler. The clicked item is checked and its count
    ' saved at once, and its siblings in the same parent menu are unchecked, giving radio-button
    ' behaviour. Every item except Unlimited needs a purely numeric caption, since CInt parses the
    ' text. Example: clicking "250" saves 250.
    Dim objSenderMenu As MenuItem = sender
    objSenderMenu.Checked = True
    If Object.ReferenceEquals(objSenderMenu, Me.mnuUnlimited) Then
      TELLERAUser.QueryBuilderNumberOfRecords = 0
    Else
      TELLERAUser.QueryBuilderNumberOfRecords = CInt(objSenderMenu.Text)
    End If
    Dim objMenuItem As MenuItem
    For Each objMenuItem In objSenderMenu.Parent.MenuItems
      If Not Object.ReferenceEquals(objMenuItem, objSenderMenu) Then
        objMenuItem.Checked = False
      End If
    Next
  End Sub

  ''' <summary>
  ''' Both committing a pick and validating a typed value rebuild the domain and term fields.
  ''' </summary>
  Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
    Me.SetDomain()
  End Sub

  Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedValueValidated, cboTerm.SelectionChangeCommitted
    Try
      ' With no term chosen, the first list entry is selected before its value is read. A term ID
      ' of -1 means no term and removes the AcademicTerm field. Any other ID adds the field if
      ' needed and sets it to equal that ID, with the term text as its description.
      If Me.cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then Me.cboTerm.SelectedIndex = 0
      Dim intTermID As Integer = CInt(Me.cboTerm.SelectedValue)
      Dim strTermDescription As String = Me.cboTerm.Text
      ' This runs before the filter rebuild so that SetFilterSimple sees whether the academic date
      ' pickers are visible for the new term.
      Me.SetAcademicDates()
      Dim objAcademicTermField As BrowseField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.AcademicTerm, True)
      If intTermID = -1 Then
        If Not objAcademicTermField Is Nothing Then
          Me.objCurrentFilter.RemoveField(objAcademicTermField)
        End If
      Else
        If objAcademicTermField Is Nothing Then
          objAcademicTermField = Me.objCurrentFilter.AddField(New BrowseFieldAcademic(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.AcademicTerm, False), False)
          objAcademicTermField.AdvancedFilter = True
        End If
        objAcademicTermField.SetFilter(BrowseOperator.Equals, intTermID, Nothing, strTermDescription)
      End If
      Me.SetFilterSimple()
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub cboDates_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDates.SelectionChangeCommitted, cboDates.SelectedValueValidated
    ' Turns the chosen preset into start and end dates.
    Me.SetDates()
  End Sub

  Private Sub btnChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChart.Click
    Me.ChartData()
  End Sub

  Private Sub ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelToolStripMenuItem.Click
    Me.Export(False)
  End Sub

  Private Sub XMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLToolStripMenuItem.Click
    Me.Export(True)
  End Sub

  Private Sub gvData_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvData.CustomDrawFooterCell
    Try
      ' Left-aligns footer cells whose summary counts rows, such as the "{0} Records" summary that
      ' GetData puts on the first column.
      If e.Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count Then
        e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
      End If
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub


#End Region
#Region " Control Functions "
  ''' <summary>
  ''' Builds the form around a filter the caller supplies, so FillForm skips loading one from
  ''' TELLERAParentID. Percent adjustments are switched off on that filter before any query runs.
  ''' </summary>
  Public Sub New(ByVal objFilter As BrowseFilter)

    Me.InitializeComponent()
    Me.objCurrentFilter = objFilter
    Me.objCurrentFilter.RemovePercentAdjustments = True
  End Sub
  ''' <summary>
  ''' Builds the text printed with a report. Dates are compared by their short formatted text, so
  ''' times are ignored. A single-day range gives "Reporting Period: &lt;date&gt;" and a longer one
  ''' gives "&lt;start&gt; thru &lt;end&gt;". Any user comment follows after a blank line made of
  ''' two CR/LF pairs. When the date panel is hidden, as for question-and-answer queries, only the
  ''' user comment is used, and it may be empty.
  ''' </summary>
  Private Function BuildReportComment() As String
    Dim strComment As String = String.Empty
    If Me.pnlDates.Visible Then
      If Format(Me.calDateStart.DateSelected, TELLERAUser.FormatDateShort) = Format(Me.calDateEnd.DateSelected, TELLERAUser.FormatDateShort) Then
        strComment = "Reporting Period: " & Format(Me.calDateStart.DateSelected, TELLERAUser.FormatDateShort)
      Else
        strComment = "Reporting Period: " & Format(Me.calDateStart.DateSelected, TELLERAUser.FormatDateShort) & " thru " & Format(Me.calDateEnd.DateSelected, TELLERAUser.FormatDateShort)
      End If
      If Me.txtReportComment.Text.Length > 0 Then strComment &= Chr(13) & Chr(10) & Chr(13) & Chr(10) & Me.txtReportComment.Text
    Else
      strComment = Me.txtReportComment.Text
    End If
    BuildReportComment = strComment
  End Function
  ''' <summary>
  ''' Turns the preset in cboDates into start and end dates based on GetTodayOffSet. With nothing
  ''' selected it falls back to Monthly. Any preset value other than 0 clears the specific-times
  ''' check. The Specific case leaves both dates as they are.
  ''' </summary>
  Private Sub SetDates()
    Try
      Me.blnSettingDates = True
      If Me.cboDates.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then Me.cboDates.SelectedValue = TELLERA.Common.Constants.DatesType.Monthly
      If CInt(Me.cboDates.SelectedValue) <> 0 Then Me.chkUseSpecificTimes.Checked = False
      Select Case CInt(Me.cboDates.SelectedValue)
        Case TELLERA.Common.Constants.DatesType.Last_Month
          ' Last_Month runs from the 1st of the previous month to the day before the 1st of this
          ' month. Example: on 15 March it gives 1 February to the last day of February.
          Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-1).Year, TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-1).Month, 1)
          Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, TELLERA.Common.Functions.GetTodayOffSet.Month, 1).AddDays(-1)
        Case TELLERA.Common.Constants.DatesType.Last_Quarter
          ' Last_Quarter takes the calendar quarter of the month three months back. Example: in
          ' January that month is October of the previous year, so the range is 1 October to 31
          ' December of that year. The 10-12 branch builds that end as 1 January of the current
          ' year minus one day.
          Select Case TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Month
            Case 1, 2, 3
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 1, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 4, 1).AddDays(-1)
            Case 4, 5, 6
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 4, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 7, 1).AddDays(-1)
            Case 7, 8, 9
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 7, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 10, 1).AddDays(-1)
            Case 10, 11, 12
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(-3).Year, 10, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 1, 1).AddDays(-1)
          End Select
        Case TELLERA.Common.Constants.DatesType.Last_Year
          Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddYears(-1).Year, 1, 1)
          Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddYears(-1).Year, 12, 31)
        Case TELLERA.Common.Constants.DatesType.Monthly
          ' Monthly covers the whole current month, future days included: the 1st of this month to
          ' the day before the 1st of next month. Quarterly and Yearly likewise cover their whole
          ' current period.
          Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, TELLERA.Common.Functions.GetTodayOffSet.Month, 1)
          Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.AddMonths(1).Year, TELLERA.Common.Functions.GetTodayOffSet.AddMonths(1).Month, 1).AddDays(-1)
        Case TELLERA.Common.Constants.DatesType.Quarterly
          Select Case TELLERA.Common.Functions.GetTodayOffSet.Month
            Case 1, 2, 3
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 1, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 4, 1).AddDays(-1)
            Case 4, 5, 6
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 4, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 7, 1).AddDays(-1)
            Case 7, 8, 9
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 7, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 10, 1).AddDays(-1)
            Case 10, 11, 12
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 10, 1)
              Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year + 1, 1, 1).AddDays(-1)
          End Select
        ' Current_Quarter starts on the quarter's first day but ends today, and Current_Year does
        ' the same for the year. Example: 20 May gives 1 April to 20 May.
        Case TELLERA.Common.Constants.DatesType.Current_Quarter
          Select Case TELLERA.Common.Functions.GetTodayOffSet.Month
            Case 1, 2, 3
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 1, 1)
            Case 4, 5, 6
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 4, 1)
            Case 7, 8, 9
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 7, 1)
            Case 10, 11, 12
              Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 10, 1)
          End Select
          Me.calDateEnd.DateSelected = TELLERA.Common.Functions.GetTodayOffSet
        Case TELLERA.Common.Constants.DatesType.Yearly
          Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 1, 1)
          Me.calDateEnd.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 12, 31)
        Case TELLERA.Common.Constants.DatesType.Current_Year
          Me.calDateStart.DateSelected = DateSerial(TELLERA.Common.Functions.GetTodayOffSet.Year, 1, 1)
          Me.calDateEnd.DateSelected = TELLERA.Common.Functions.GetTodayOffSet
        Case TELLERA.Common.Constants.DatesType.Specific
      End Select
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    Finally
      Me.blnSettingDates = False
    End Try
  End Sub
  Private Sub FillForm()

    Try
      ' The preset list is bound before any code below assigns a value to cboDates.
      Me.cboDates.DataSource = TELLERA.Common.LocalList.Dates
      ' With the parameterless constructor the filter is built here from TELLERAParentID. One of
      ' the two must supply it, since the lines below read it.
      If Me.objCurrentFilter Is Nothing AndAlso Me.TELLERAParentID <> 0 Then
        Me.objCurrentFilter = New BrowseFilter(BrowseMode.Reservation)
        Me.objCurrentFilter.IncludeComboRoomComponents = TELLERAUser.QueryBuilderIncludeComboRoomComponents
        Me.objCurrentFilter.Load(Me.TELLERAParentID)
      End If
      ' The title and every mode-specific choice below read the filter. If it is still Nothing
      ' here, the method ends in ErrorHandler.
      Me.Text = "Query Results - " & Me.objCurrentFilter.Description
      Me.mnuIncludeComboRoomComponents.Checked = TELLERAUser.QueryBuilderIncludeComboRoomComponents
      ' Restores the saved record count as a single checked item. A saved value other than 0, 100,
      ' 250, 500 or 1000 leaves the menu checks as designed.
      Select Case TELLERAUser.QueryBuilderNumberOfRecords
        Case 0 : Me.mnu100.Checked = False : Me.mnu250.Checked = False : Me.mnu500.Checked = False : Me.mnu1000.Checked = False : Me.mnuUnlimited.Checked = True
        Case 100 : Me.mnu100.Checked = True : Me.mnu250.Checked = False : Me.mnu500.Checked = False : Me.mnu1000.Checked = False : Me.mnuUnlimited.Checked = False
        Case 250 : Me.mnu100.Checked = False : Me.mnu250.Checked = True : Me.mnu500.Checked = False : Me.mnu1000.Checked = False : Me.mnuUnlimited.Checked = False
        Case 500 : Me.mnu100.Checked = False : Me.mnu250.Checked = False : Me.mnu500.Checked = True : Me.mnu1000.Checked = False : Me.mnuUnlimited.Checked = False
        Case 1000 : Me.mnu100.Checked = False : Me.mnu250.Checked = False : Me.mnu500.Checked = False : Me.mnu1000.Checked = True : Me.mnuUnlimited.Checked = False
      End Select
      ' Adapts the form to the filter's mode. Billing dates are transaction dates with no times.
      ' Question-and-answer queries hide the date panel. Academic queries show the domain and term
      ' panel, load the domains, hide the options menu and call SetDomain to seed the domain and
      ' term fields.
      Select Case Me.objCurrentFilter.BrowseMode
        Case BrowseMode.[Billing]
          Me.chkUseSpecificTimes.Visible = False
          Me.mnuFilterBySpecificRoom.Visible = False
          Me.lblDateTime.Text = "Transaction Date"
        Case BrowseMode.QuestionsAndAnswers
          Me.mnuFilterBySpecificRoom.Visible = False
          Me.pnlDates.Visible = False
        Case BrowseMode.WorkOrders
          Me.mnuFilterBySpecificRoom.Visible = False
        Case BrowseMode.Reservation
          Me.mnuFilterBySpecificRoom.Text = "When Filtering By Specific " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
          Me.mnuIncludeComboRoomComponents.Text = "Include Related Combo " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural
        Case BrowseMode.[Academic]
          Me.pnlAcademic.Visible = True
          Me.lblDomain.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DomainTitleSingular & ":"
          Me.lblDateTime.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DomainTitleSingular & "/Term"
          Me.cboDomain.DataSource = TELLERA.Common.List.CampusDomains(False)

          ' Client users start on their default domain. Other users start on their own domain and
          ' may change it only with edtUserBaseEntities access.
          If TELLERA.Common.Globals.Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.Client Then
            Me.cboDomain.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainID
          Else
            Me.cboDomain.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DomainID
            Me.lblDomain.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.edtUserBaseEntities)
            Me.cboDomain.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.edtUserBaseEntities)
          End If

          Me.SetDomain()

          Me.mnuFilterBySpecificRoom.Text = "When Filtering By Specific " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
          Me.mnuIncludeComboRoomComponents.Text = "Include Related Combo " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural
          Me.mnuOptions.Visible = False
      End Select

      ' Fills the date pickers from a saved date filter: the booking date-range field for
      ' reservation and work-order queries, or the transaction-date field for billing. A field
      ' with no second value is a single-day filter, so the end date copies the start.
      For Each objField As BrowseField In Me.objCurrentFilter.Fields
        If objField.FilterDescription <> String.Empty Then
          If Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Reservation OrElse Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.WorkOrders Then
            If objField.Field = TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange Then
              Me.calDateStart.DateSelected = objField.Value1
              If TELLERA.Common.Globals.Functions.Nz(objField.Value2, Nothing) = Nothing Then
                Me.calDateEnd.DateSelected = objField.Value1
              Else
                Me.calDateEnd.DateSelected = objField.Value2
              End If
            End If
          ElseIf Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.[Billing] Then
            If objField.Field = TELLERA.Common.Constants.BrowseFieldType.TransactionDate Then
              Me.calDateStart.DateSelected = objField.Value1
              If TELLERA.Common.Globals.Functions.Nz(objField.Value2, Nothing) = Nothing Then
                Me.calDateEnd.DateSelected = objField.Value1
              Else
                Me.calDateEnd.DateSelected = objField.Value2
              End If
            End If
          End If
        End If
      Next
      ' A filled start date means the saved filter already carries its range, so the preset
      ' becomes Specific and results load at once. Otherwise the Monthly preset fills the dates
      ' and nothing is queried until the user refreshes.
      If Me.calDateStart.DateSelected <> Nothing Then
        Me.cboDates.SelectedValue = TELLERA.Common.Constants.DatesType.Specific
        Me.GetData()
      Else
        Me.cboDates.SelectedValue = TELLERA.Common.Constants.DatesType.Monthly
        Me.SetDates()
      End If
      ' Charting is offered only when the filter's FilterType equals the work-orders value and a
      ' chart type is set.
      If Me.objCurrentFilter.FilterType = TELLERA.Common.Constants.BrowseMode.WorkOrders AndAlso Me.objCurrentFilter.ChartType <> TELLERA.Common.Constants.ChartType.None Then
        Me.btnChart.Enabled = True
      Else
        Me.btnChart.Enabled = False
      End If

    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub GetData()

    Try
      'If a Specific Date is selected then check date values
      If Me.pnlDates.Visible AndAlso Not Me.pnlAcademic.Visible Then
        ' An empty end date becomes the start date. SetFilterSimple then writes the final range
        ' into the filter before its SQL is built.
        If Me.calDateStart.DateSelected = Nothing Then
          Windows.Forms.MessageBox.Show("Start Date is required.", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
          Exit Sub
        ElseIf Me.pnlTimes.Visible Then
          ' Here the default Date and 1/2/1900 both count as an unset time, just as both count as
          ' an unset date elsewhere in the form.
          If Me.timStartingTime.TimeSelected = Nothing OrElse Me.timStartingTime.TimeSelected = #1/2/1900# OrElse Me.timEndingTime.TimeSelected = Nothing OrElse Me.timEndingTime.TimeSelected = #1/2/1900# Then
            Windows.Forms.MessageBox.Show("Times are required.", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
          End If
        End If
        If Me.calDateEnd.DateSelected = Nothing Then Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
        Me.SetFilterSimple()
      End If

      Me.Cursor = Cursors.WaitCursor

      Dim objDAC As New TELLERA.Common.DataAccessComponent
      Dim strSQL As String = String.Empty

      Me.lblNumberOfRecords.Visible = False
      ' The user's saved cap applies only when the filter has no TopRecords of its own and is not
      ' a question-and-answer or academic query; it also turns on Preview. Example: a saved 250
      ' with TopRecords 0 sets NumberOfRecords to 250. Otherwise the filter's own TopRecords is
      ' used, and when that is 0 no label text is set.
      If TELLERAUser.QueryBuilderNumberOfRecords <> 0 AndAlso Me.objCurrentFilter.TopRecords = 0 AndAlso Not Me.objCurrentFilter.BrowseMode = BrowseMode.QuestionsAndAnswers AndAlso objCurrentFilter.BrowseMode <> BrowseMode.[Academic] Then
        Me.objCurrentFilter.NumberOfRecords = TELLERAUser.QueryBuilderNumberOfRecords
        Me.objCurrentFilter.Preview = True
        Me.lblNumberOfRecords.Text = "Only first " & TELLERAUser.QueryBuilderNumberOfRecords & " records are shown"
      Else
        Me.objCurrentFilter.NumberOfRecords = Me.objCurrentFilter.TopRecords
        Me.objCurrentFilter.Preview = False
        If Me.objCurrentFilter.NumberOfRecords <> 0 Then
          Me.lblNumberOfRecords.Text = "Only first " & Me.objCurrentFilter.TopRecords & " records are shown"
        End If
      End If

      ' Grid settings come from the filter, and grid dates then use the user's short-plus-day
      ' format.
      Dim objSettings As TELLERA.Common.BaseObjects.DXGridSettings = TELLERA.Reservations.Functions.GetGridViewSettings(Me.objCurrentFilter)
      objSettings.DateFormat = TELLERAUser.FormatDateShortPlusDay
      strSQL &= objCurrentFilter.GetSQL(0)

      ' The progress dialog runs the SQL modally over the MDI parent. On cancel or error it is
      ' disposed and the grid keeps its previous rows.
      Dim objProgress As New frmQueryProgress(strSQL)
      If objProgress.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.Cancel Then
        Windows.Forms.MessageBox.Show("Query has been cancelled.", "Cancelled", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        objProgress.Dispose()
        Exit Sub
      End If
      If objProgress.Errors Then
        objProgress.Dispose()
        Exit Sub
      End If

      ' Grouping is saved by column handle because clearing the columns below drops it. The
      ' handles are reapplied to the new columns after the grid settings, which assumes the
      ' refreshed result keeps the same column order.
      Dim colListOfGroupedColumnIDs As New List(Of Integer)

      If Me.gvData.GroupedColumns.Count > 0 Then
        For intIndex As Integer = 0 To Me.gvData.GroupedColumns.Count - 1
          colListOfGroupedColumnIDs.Add((Me.gvData.GroupedColumns(intIndex)).ColumnHandle)
        Next
      End If

      ' Clearing columns and summaries first lets the grid build fresh columns from the new
      ' result. The count summary then goes on the first column, so the result needs at least one
      ' column.
      Me.gvData.Columns.Clear()
      Me.gvData.GroupSummary.Clear()
      Me.grdData.DataSource = Nothing

      Me.grdData.DataSource = objProgress.Results
      Me.gvData.Columns(0).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")
      Common.BaseObjects.Functions.SetGridView(Me.gvData, objSettings)

      For Each intColumnHandle As Integer In colListOfGroupedColumnIDs
        Me.gvData.Columns(intColumnHandle).Group()
      Next
      If colListOfGroupedColumnIDs.Count > 0 Then
        Me.gvData.ExpandAllGroups()
      End If
      objProgress.Dispose()
      objProgress = Nothing

      ' The "Only first N" label shows only when the number of rows equals the cap. Example: a cap
      ' of 250 with 250 rows shows it, while 180 rows means the cap was not reached and the label
      ' stays hidden.
      Dim intTopRecords As Integer = Me.objCurrentFilter.TopRecords
      If intTopRecords = 0 Then intTopRecords = TELLERAUser.QueryBuilderNumberOfRecords
      If intTopRecords <> 0 AndAlso Me.gvData.RowCount = intTopRecords Then
        Me.lblNumberOfRecords.Visible = True
      End If
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub
  ''' <summary>
  ''' Tidies the date pair. It returns False when no start date is set (the default Date or
  ''' 1/2/1900). Otherwise it fills an empty end date with the start, raises an end date earlier
  ''' than the start up to it, and returns True. In design mode nothing changes. After an exception
  ''' is passed to ErrorHandler, the function returns False.
  ''' </summary>
  Private Function SetStartEndDates() As Boolean
    Try
      If Not Me.DesignMode Then
        If Me.calDateStart.DateSelected = Nothing OrElse Me.calDateStart.DateSelected = #1/2/1900# Then
          Return False
        ElseIf Me.calDateEnd.DateSelected = Nothing OrElse Me.calDateEnd.DateSelected = #1/2/1900# Then
          Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
        End If
        If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> Nothing Then
          If Me.calDateEnd.DateSelected < Me.calDateStart.DateSelected Then Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
        End If
      End If
      Return True
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Function

  ''' <summary>
  ''' Times of day are allowed only for a single-day range. Any other range unchecks and disables
  ''' the option. Unchecking raises CheckedChanged, which hides the time panel and rebuilds the
  ''' filter.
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
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Writes the on-screen dates into the filter's date fields without running a query. It handles
  ''' three cases: the academic date range, the booking starts-or-ends pair, or one date-range
  ''' field. It has no error handling, so exceptions reach the caller.
  ''' </summary>
  Private Sub SetFilterSimple()

    Dim objField As BrowseField = Nothing
    ' For academic queries the booking date-range field is reset, then removed unless both
    ' academic pickers are visible and set. When they are, the field is reused or re-added as a
    ' DateBetween on the two short dates and marked as an advanced filter.
    If Me.objCurrentFilter.BrowseMode = BrowseMode.[Academic] Then
      objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange)
      If objField Is Nothing Then objField = Me.objCurrentFilter.FindField(BrowseFieldType.BookingStartsWithinDateRange, True)
      If Not objField Is Nothing Then
        objField.ResetFilter()
        If Not Me.calAcademicStartDate.Visible OrElse Me.calAcademicStartDate.DateSelected = Nothing OrElse Me.calAcademicStartDate.DateSelected = #1/2/1900# OrElse Me.calAcademicEndDate.DateSelected = Nothing OrElse Me.calAcademicEndDate.DateSelected = #1/2/1900# Then
          Me.objCurrentFilter.RemoveField(objField)
        End If
      End If

      If Me.calAcademicStartDate.Visible = True AndAlso Me.calAcademicStartDate.DateSelected <> Nothing AndAlso Me.calAcademicStartDate.DateSelected <> #1/2/1900# AndAlso Me.calAcademicEndDate.DateSelected <> Nothing AndAlso Me.calAcademicEndDate.DateSelected <> #1/2/1900# Then
        If objField Is Nothing Then
          objField = Me.objCurrentFilter.AddField(New BrowseFieldAcademic(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange, False), False)
        End If
        objField.DateAndTime = False
        objField.SetFilter(BrowseOperator.DateBetween, Format(Me.calAcademicStartDate.DateSelected, TELLERAUser.FormatDateShort), Format(Me.calAcademicEndDate.DateSelected, TELLERAUser.FormatDateShort))
        objField.AdvancedFilter = True

      End If
    End If
    ' With "booking starts or ends" checked and a non-billing filter, the range becomes two
    ' fields: BookingEnds no later than the end, and a start field no earlier than the start.
    ' Without times, the end is the end date plus 1439 minutes, so midnight becomes 23:59 on that
    ' day. If either date is empty, both fields are reset rather than removed.
    If Me.mnuBookingStartsOrEnds.Checked AndAlso Me.objCurrentFilter.BrowseMode <> TELLERA.Common.Constants.BrowseMode.[Billing] Then
      objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.BookingEnds, False)
      If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> #1/2/1900# Then
        If objField Is Nothing Then
          objField = Me.objCurrentFilter.AddField(New BrowseFieldReservation(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.BookingEnds, False), False)
        End If
        If Me.chkUseSpecificTimes.Checked Then
          objField.DateAndTime = True
          objField.SetFilter(BrowseOperator.LessThanOrEqual, Format(TELLERA.Common.Globals.Functions.CombineDateTime(Me.calDateEnd.DateSelected, Me.timEndingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
        Else
          objField.DateAndTime = False
          objField.SetFilter(BrowseOperator.LessThanOrEqual, Format(Me.calDateEnd.DateSelected.AddMinutes(1439), TELLERAUser.FormatDateTimeShort))
        End If
      Else
        If Not objField Is Nothing Then objField.ResetFilter()
      End If

      Select Case Me.objCurrentFilter.BrowseMode
        Case BrowseMode.[Billing]
          objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.TransactionDate)
          If objField Is Nothing Then objField = Me.objCurrentFilter.FindField(BrowseFieldType.TransactionDate, False)
        Case BrowseMode.Reservation, BrowseMode.WorkOrders
          objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange)
          If objField Is Nothing Then objField = Me.objCurrentFilter.FindField(BrowseFieldType.BookingStartsWithinDateRange, False)
      End Select
      If Me.mnuBookingStartsOrEnds.Checked AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> #1/2/1900# AndAlso Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# Then
        If objField Is Nothing Then
          objField = Me.objCurrentFilter.AddField(New BrowseFieldReservation(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.BookingStarts, False), False)
        End If
        If Me.chkUseSpecificTimes.Checked Then
          objField.DateAndTime = True
          objField.SetFilter(BrowseOperator.GreaterThanOrEqual, Format(TELLERA.Common.Globals.Functions.CombineDateTime(Me.calDateStart.DateSelected, Me.timStartingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
        Else
          objField.DateAndTime = False
          objField.SetFilter(BrowseOperator.GreaterThanOrEqual, Format(Me.calDateStart.DateSelected, TELLERAUser.FormatDateShort))
        End If
      Else
        If Not objField Is Nothing Then objField.ResetFilter()
      End If
    Else
      ' Otherwise one DateBetween field holds the whole range: TransactionDate for billing, or
      ' BookingStartsWithinDateRange for reservations and work orders, created if absent. With
      ' times checked, CombineDateTime joins each date with its time. If either date is empty, the
      ' field is left as it was.
      Select Case Me.objCurrentFilter.BrowseMode
        Case BrowseMode.[Billing]
          objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.TransactionDate)
          If objField Is Nothing Then objField = Me.objCurrentFilter.FindField(BrowseFieldType.TransactionDate, False)
        Case BrowseMode.Reservation, BrowseMode.WorkOrders
          objField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange)
          If objField Is Nothing Then objField = Me.objCurrentFilter.FindField(BrowseFieldType.BookingStartsWithinDateRange, False)
      End Select
      If Me.objCurrentFilter.BrowseMode = BrowseMode.[Billing] OrElse Me.objCurrentFilter.BrowseMode = BrowseMode.Reservation OrElse Me.objCurrentFilter.BrowseMode = BrowseMode.WorkOrders Then
        If Me.calDateStart.DateSelected <> Nothing AndAlso Me.calDateStart.DateSelected <> #1/2/1900# AndAlso Me.calDateEnd.DateSelected <> Nothing AndAlso Me.calDateEnd.DateSelected <> #1/2/1900# Then
          If objField Is Nothing Then
            If Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.[Billing] Then
              objField = Me.objCurrentFilter.AddField(New BrowseFieldBilling(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.TransactionDate, False), False)
            ElseIf Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Reservation OrElse Me.objCurrentFilter.BrowseMode = TELLERA.Common.Constants.BrowseMode.WorkOrders Then
              objField = Me.objCurrentFilter.AddField(New BrowseFieldReservation(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.BookingStartsWithinDateRange, False), False)
            End If
          End If
          objField.DateAndTime = Me.chkUseSpecificTimes.Checked
          If Me.chkUseSpecificTimes.Checked Then
            objField.DateAndTime = True
            objField.SetFilter(BrowseOperator.DateBetween, Format(TELLERA.Common.Globals.Functions.CombineDateTime(Me.calDateStart.DateSelected, Me.timStartingTime.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(TELLERA.Common.Globals.Functions.CombineDateTime(Me.calDateEnd.DateSelected, Me.timEndingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
          Else
            objField.DateAndTime = False
            objField.SetFilter(BrowseOperator.DateBetween, Format(Me.calDateStart.DateSelected, TELLERAUser.FormatDateShort), Format(Me.calDateEnd.DateSelected, TELLERAUser.FormatDateTimeShort))
          End If
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' The time pickers follow the check. When the box is checked and both times are still 1/2/1900,
  ''' the user's default start and end times are filled in, so times already chosen survive
  ''' toggling.
  ''' </summary>
  Private Sub SetTimes()
    Try

      Me.pnlTimes.Visible = Me.chkUseSpecificTimes.Checked
      If Me.chkUseSpecificTimes.Checked AndAlso Me.timStartingTime.TimeSelected = #1/2/1900# AndAlso Me.timEndingTime.TimeSelected = #1/2/1900# Then
        Me.timStartingTime.TimeSelected = TELLERAUser.DefaultStartTime
        Me.timEndingTime.TimeSelected = TELLERAUser.DefaultEndTime
      End If
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Sets the domain field to the chosen domain, or to the first entry if none is chosen, then
  ''' reloads that domain's terms. The previous term text is tried first. If no term was shown, the
  ''' user's default term is used, and -1 (no term) if nothing is then selected. The term field and
  ''' academic dates are then rebuilt the same way cboTerm's handler does it.
  ''' </summary>
  Private Sub SetDomain()
    Try
      If Me.cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then Me.cboDomain.SelectedIndex = 0
      Dim intDomainID As Integer = CInt(Me.cboDomain.SelectedValue)
      Dim strDomainDescription As String = Me.cboDomain.Text

      Dim objDomainField As BrowseField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.Domain, True)
      If objDomainField Is Nothing Then
        objDomainField = Me.objCurrentFilter.AddField(New BrowseFieldAcademic(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.Domain, False), False)
        objDomainField.AdvancedFilter = True
      End If
      objDomainField.SetFilter(BrowseOperator.Equals, intDomainID, Nothing, strDomainDescription)

      Dim strTerm As String = Me.cboTerm.Text
      Me.cboTerm.DataSource = TELLERA.Common.List.CampusTerms(CInt(Me.cboDomain.SelectedValue), True, True, TELLERAUser.Type, TELLERAUser.AcademicType)
      If strTerm <> String.Empty Then
        Me.cboTerm.Text = strTerm
      Else
        Me.cboTerm.SelectedValue = TELLERAUser.DefaultDomainTermID
      End If
      If Me.cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
        Me.cboTerm.SelectedValue = -1
      End If

      Me.SetAcademicDates()

      Dim intTermID As Integer = CInt(Me.cboTerm.CheckValueSelected)
      Dim strTermDescription As String = Me.cboTerm.Text
      Dim objAcademicTermField As BrowseField = Me.objCurrentFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.AcademicTerm, True)
      If intTermID <> -1 Then
        If objAcademicTermField Is Nothing Then
          objAcademicTermField = Me.objCurrentFilter.AddField(New BrowseFieldAcademic(Me.objCurrentFilter, TELLERA.Common.Constants.BrowseFieldType.AcademicTerm, False), False)
          objAcademicTermField.AdvancedFilter = True
        End If
        objAcademicTermField.SetFilter(BrowseOperator.Equals, intTermID, Nothing, strTermDescription)
      Else
        If Not objAcademicTermField Is Nothing Then
          Me.objCurrentFilter.RemoveField(objAcademicTermField)
        End If
      End If

      Me.SetFilterSimple()
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub
  ''' <summary>
  ''' Charts ungrouped data. Grouping is saved by column handle and cleared, the query is re-run,
  ''' and the report is built from the grid, so GetData finds no grouped columns to restore.
  ''' Grouping returns only after the report has run. An empty result throws, and ErrorHandler
  ''' reports "No data to print."
  ''' </summary>
  Private Sub ChartData()

    Try
      Dim colListOfGroupedColumnIDs As New List(Of Integer)
      For intIndex As Integer = 0 To Me.gvData.GroupedColumns.Count - 1
        colListOfGroupedColumnIDs.Add((Me.gvData.GroupedColumns(intIndex)).ColumnHandle)
      Next
      Me.gvData.ClearGrouping()
      Me.GetData()
      If Me.gvData.RowCount = 0 Then Throw New Exception("No data to print.", TELLERAException)

      Windows.Forms.Cursor.Current = Cursors.WaitCursor

      Dim objChartReport As New rptQueryBuilderChart
      objChartReport.ReportName = Me.objCurrentFilter.Description
      objChartReport.ChartGridView = Me.gvData

      objChartReport.BrowseFilter = Me.objCurrentFilter
      objChartReport.ReportComment = Me.BuildReportComment
      Me.Report = objChartReport
      Call Me.RunReport()
      For Each intColumnHandle As Integer In colListOfGroupedColumnIDs
        Me.gvData.Columns(intColumnHandle).Group()
      Next

      If colListOfGroupedColumnIDs.Count > 0 Then

        Me.gvData.ExpandAllGroups()
      End If

    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    Finally
      Windows.Forms.Cursor.Current = Cursors.Default
    End Try

  End Sub
  ''' <summary>
  ''' The one-argument overload exports cell values rather than display text.
  ''' </summary>
  Private Sub Export(ByVal blnXML As Boolean)
    Me.Export(blnXML, False)
  End Sub
  Private Sub Export(ByVal blnXML As Boolean, ByVal blnAsText As Boolean)

    Try
      ' Exporting with no results loaded runs the query first. TextExportMode.Text writes cells as
      ' displayed, and Value writes the underlying values.
      If Me.grdData.DataSource Is Nothing Then
        Me.GetData()
      End If
      Me.Cursor = Cursors.WaitCursor
      If blnXML Then
        Call TELLERA.Common.BaseObjects.Functions.OutputToXML(Me.gvData, Me.objCurrentFilter.Description)
      Else
        If blnAsText Then
          Call TELLERA.Common.BaseObjects.Functions.OutputToExcel(Me.gvData, Me.objCurrentFilter.Description, DevExpress.XtraPrinting.TextExportMode.Text, "")
        Else
          Call TELLERA.Common.BaseObjects.Functions.OutputToExcel(Me.gvData, Me.objCurrentFilter.Description, DevExpress.XtraPrinting.TextExportMode.Value, "")
        End If
      End If
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub
  ''' <summary>
  ''' Shows the academic date pickers only when the Published column of the selected term row is
  ''' nonzero; while they are hidden, SetFilterSimple drops the academic date filter. A missing
  ''' selection or column goes to ErrorHandler and leaves visibility unchanged.
  ''' </summary>
  Private Sub SetAcademicDates()
    Try
      Dim blnPublished As Boolean = (CType(Me.cboTerm.SelectedItem, DataRowView)("Published") <> 0)
      Me.lblAcademicStartDate.Visible = blnPublished
      Me.lblAcademicEndDate.Visible = blnPublished
      Me.calAcademicStartDate.Visible = blnPublished
      Me.calAcademicEndDate.Visible = blnPublished
    Catch ex As Exception
      Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region

End Class
