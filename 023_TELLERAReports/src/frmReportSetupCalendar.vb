' Setup form for a calendar report, where the user picks a start and an end month and year, and
' the form turns them into the start and end dates of the base form's date pickers. On load it
' fills both month lists, defaults each to the month and year of GetTodayOffSet and derives the
' dates. After that, every month commit or year validation derives them again. Choosing a row in
' cboFormat goes through SetFormat, which loads either a memorized setup or the default format for
' the current user. ValidateFields adds month checks to the base checks.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData

Public Class frmReportSetupCalendar
    Inherits BaseObjects.ReportSetupForm

    ''' <summary>
    ''' pnlMonth can only be passed to AddUnlockControl after InitializeComponent has created it.
    ''' </summary>
    Public Sub New(ByVal objSetup As BaseObjects.ReportSetup)

        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        AddUnlockControl(pnlMonth)

    End Sub


#Region " Report Specific Properties "

    ''' <summary>
    ''' These properties return the month ID (1 to 12, from Months) and the year value as entered,
    ''' without checking them.
    ''' </summary>
    Public ReadOnly Property CalendarStartMonth() As Integer
        Get
            Return CInt(cboStartMonth.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property CalendarEndMonth() As Integer
        Get
            Return CInt(cboEndMonth.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property CalendarStartYear() As Integer
        Get
            Return CInt(txtStartYear.Value)
        End Get
    End Property

    Public ReadOnly Property CalendarEndYear() As Integer
        Get
            Return CInt(txtEndYear.Value)
        End Get
    End Property

#End Region

#Region " Form Events and Methods "

    Private Sub frmReportSetupCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'SET BY ROOM LABEL
            chkByRoom.Text = "By " & Variables.TELLERASettings.RoomTitleSingular & ":"

            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()

            UseStartDate = False
            UseEndDate = False

            ' Each year box gets the current year both as its default and as its starting value.
            txtStartYear.DefaultValue = GetTodayOffSet.Year
            txtEndYear.DefaultValue = GetTodayOffSet.Year

            'LOAD THE MONTH DROPDOWNS
            cboStartMonth.DataSource = Months()
            cboStartMonth.DisplayMember = "Description"
            cboStartMonth.ValueMember = "ID"
            cboStartMonth.SelectedValue = GetTodayOffSet.Month
            txtStartYear.Value = GetTodayOffSet.Year

            cboEndMonth.DataSource = Months()
            cboEndMonth.DisplayMember = "Description"
            cboEndMonth.ValueMember = "ID"
            cboEndMonth.SelectedValue = GetTodayOffSet.Month
            txtEndYear.Value = GetTodayOffSet.Year

            intInitialReportSetupID = ReportSetup.ReportSetupID

            ' The dates are derived before SetFormat runs, and a non-memorized setup then gets the
            ' format selected in cboFormat.
            SetStartEndDates()

            If ReportSetup.Memorized = False Then
                SetFormat()
            End If

            cboStartMonth.Focus()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

#End Region

#Region " Events & Methods Specific to this form "

    ''' <summary>
    ''' blnResetForm becomes True once SetFormat loads a memorized format, and False again after a
    ''' default format has been reloaded.
    ''' </summary>
    Dim blnResetForm As Boolean
    Dim intInitialReportSetupID As Integer

    Private Sub cboMonth_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStartMonth.SelectedValueValidated, cboEndMonth.SelectedValueValidated, cboStartMonth.SelectionChangeCommitted, cboEndMonth.SelectionChangeCommitted, txtStartYear.ValueValidated, txtEndYear.ValueValidated
        SetStartEndDates()
    End Sub

    Private Sub cboFormat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFormat.SelectedValueValidated, cboFormat.SelectionChangeCommitted
        Try
            ' A row with ReportSetupID 0 only reapplies the format while blnResetForm is set.
            ' Picking the default format when it is already loaded does nothing.
            If Not cboFormat.CheckValueSelected = Common.Constants.EMSIDNothing AndAlso (blnResetForm OrElse CType(cboFormat.SelectedItem, DataRowView)("ReportSetupID") <> 0) Then
                SetFormat()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a twelve-row table of month name and number, for example MonthName(3) with ID 3, so
    ''' each combo's SelectedValue is the month number.
    ''' </summary>
    Private Function Months() As DataView
        Dim dt As New DataTable("Data")
        Dim dr As DataRow
        Dim dv As New DataView
        Dim intIndex As Integer

        dt.Columns.Add("Description", System.Type.GetType("System.String"))
        dt.Columns.Add("ID", System.Type.GetType("System.Int32"))

        For intIndex = 1 To 12
            dr = dt.NewRow()
            dr(0) = MonthName(intIndex)
            dr(1) = intIndex
            dt.Rows.Add(dr)
        Next

        dv.Table = dt
        dv.AllowNew = False
        dv.AllowDelete = False

        Return dv

    End Function

    ''' <summary>
    ''' One Calendar object serves both ends. The start picker takes StartDate for the start month
    ''' and year, and the end picker takes EndDate for the end month and year. A list with no month
    ''' selected sets its picker to Date.MinValue.
    ''' </summary>
    Private Sub SetStartEndDates()

        Dim objCalendar As BaseObjects.Calendar

        Try

            objCalendar = New BaseObjects.Calendar
            If cboStartMonth.CheckValueSelected = Common.Constants.EMSIDNothing Then
                calDateStart.DateSelected = Date.MinValue
            Else
                objCalendar.SetCalendar(CInt(cboStartMonth.SelectedValue), CInt(txtStartYear.Value))
                calDateStart.DateSelected = objCalendar.StartDate
            End If
            If cboEndMonth.CheckValueSelected = Common.Constants.EMSIDNothing Then
                calDateEnd.DateSelected = Date.MinValue
            Else
                objCalendar.SetCalendar(CInt(cboEndMonth.SelectedValue), CInt(txtEndYear.Value))
                calDateEnd.DateSelected = objCalendar.EndDate
            End If
            objCalendar.Dispose()
            objCalendar = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetFormat()
        Dim drSelected As DataRowView
        Dim blnResetFlag As Boolean
        Dim intReportSetupID As Integer

        Try

            ' With nothing selected, the first format row is used.
            If cboFormat.SelectedItem Is Nothing Then cboFormat.SelectedIndex = 0
            drSelected = CType(cboFormat.SelectedItem, DataRowView)

            ReportSetup.ReportSetupID = CInt(drSelected("ReportSetupID"))
            ReportSetup.Description = cboFormat.Text
            ' By default the setup is public with UserID 0. Only the default format (ID 0) is
            ' switched to the current user below.
            ReportSetup.PublicRecord = True
            ReportSetup.UserID = 0

            If ReportSetup.ReportSetupID <> 0 Then
                ReportSetup.Memorized = True
                blnResetForm = True
            Else
                ReportSetup.Memorized = False
                ReportSetup.UserID = Variables.TELLERAUser.ID
                ' The selected value is saved here so that cboFormat can be set back to it after
                ' GetData and SetForm have run.
                intReportSetupID = CInt(cboFormat.SelectedValue)
                blnResetFlag = True
            End If


            ReportSetup.GetData()
            SetForm()
            ' These options are enabled again after SetForm has applied the loaded setup.
            chkWeeklyCalendar.Enabled = True
            chkUseCalendarStyles.Enabled = True
            chkShowAdjacentDays.Enabled = True
            cboFormat.Enabled = True
            If blnResetFlag Then
                cboFormat.SelectedValue = intReportSetupID
                blnResetForm = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function ValidateFields(ByRef objError As TELLERA.Common.Globals.ErrorList) As Boolean
        Dim blnIsValid As Boolean

        Try

            ' Base field errors go into the same objError, so they also block the result below.
            ValidateBaseFields(objError)

            Dim blnAllFieldsValid As Boolean = True
            Dim blnInvalidFieldFound As Boolean

            If cboStartMonth.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Start Month is required.")
                ' Focus goes to the first invalid month only: the start month if it is missing,
                ' otherwise the end month.
                SetSelectedField(tabDateRange, cboStartMonth)
                blnInvalidFieldFound = True
                blnAllFieldsValid = False
            End If

            If cboEndMonth.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("End Month is required.")
                If blnInvalidFieldFound = False Then SetSelectedField(tabDateRange, cboEndMonth)
                blnAllFieldsValid = False
            End If

            ' With equal years, start month 5 and end month 3 gives the error, while equal months
            ' pass, because only a strictly earlier end fails.
            If (blnAllFieldsValid = True AndAlso txtEndYear.Value < txtStartYear.Value) OrElse _
                (txtStartYear.Value = txtEndYear.Value AndAlso cboEndMonth.SelectedValue < cboStartMonth.SelectedValue) Then
                objError.Add("End Month must be later than Start Month.")
                SetSelectedField(tabDateRange, cboEndMonth)
            End If

            ' The method returns True only when no error was added, base ones included.
            ' SelectField in Finally runs even after an exception.
            If objError.ErrorsExist Then
                objError.Show()
            Else

                blnIsValid = True

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try

        Return blnIsValid

    End Function

    Protected Overrides Sub LoadMemorizedReport()
        Try
            MyBase.LoadMemorizedReport()
            ' After the base class loads the memorized setup, a selected value of 0 applies the
            ' format from cboFormat again.
            If mcbMemorizedSetups.SelectedValue = 0 Then
                SetFormat()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
