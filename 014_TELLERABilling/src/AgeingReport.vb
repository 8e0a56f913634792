' Builds the ageing report in three steps. ShowForm opens the billing setup form with a single
' as-of date, currency and account options. GetReport reads the chosen FormatID, creates the
' matching report and hands it the currency settings and comment. LoadReportData then runs the
' ageing procedure with the form's values as parameters. GetReport and LoadReportData both read
' controls through casts of Me.Form to frmReportSetupBilling, so the setup form opened by ShowForm
' must be in place before a report is requested.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DataDynamics
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' The ageing report of invoice balances as of one date, on rptAgeingReport (by age period) or
''' rptAgeingReportByGroup (by account, in detail or as one line per account). The Billing and
''' Reports menus open it by name, and the account browser opens it for one account.
''' </summary>
Public Class AgeingReport
    Inherits TELLERA.Billing.ReportSetupBilling

    ''' <summary>
    ''' Only ShowForm reads this, to preset the form. LoadReportData sends the form's GroupID
    ''' instead, so an account changed on the form wins.
    ''' </summary>
    Private intGroupID As Integer
    Private strGroup As String

#Region " Enumerators "
    ''' <summary>
    ''' FormatID is cast straight to this enum, so these values must match the IDs that SetFormats
    ''' stores.
    ''' </summary>
    Public Enum ReportFormats
        ByAgePeriod = 1
        ByGroup = 2
        ByGroupSummary = 3
    End Enum
#End Region

#Region " Constructors "
    Public Sub New()
        Me.New(0, String.Empty)
    End Sub

    ''' <summary>
    ''' A group ID of 0 means no account is preselected on the setup form.
    ''' </summary>
    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String)
        MyBase.New()

        Try
            ' ReportType is later passed to SetReportingDatabase, which chooses where the ageing
            ' query runs.
            Me.ReportType = ReportType.AgeingReport
            intGroupID = intGroup
            strGroup = strGroupName

            Me.Title = "Ageing Report"

            Me.GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Public Methods "
    Public Overrides Function GetReport() As ActiveReports.ActiveReport
        Try
            Dim rptAgeing As ActiveReports.ActiveReport = Nothing
            ' The same currency combo supplies the printed symbol here and, through SelectedValue,
            ' @CurrencySymbolID in LoadReportData. This keeps the symbol in step with the queried
            ' currency.
            Dim drvCurrency As DataRowView = DirectCast(DirectCast(Me.Form, frmReportSetupBilling).cboCurrency.SelectedItem, DataRowView)
            Dim strCurrencySymbol As String = CStr(drvCurrency("Symbol"))
            Dim blnTrailingSymbol As Boolean = CBool(drvCurrency("TrailingSymbol"))
            ' The as-of date uses the user's short date pattern, so only the date part of
            ' StartDate appears in the comment.
            Dim strComment As String = "As Of Date: " & Strings.Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)

            ' A FormatID outside 1 to 3 matches no case and leaves rptAgeing Nothing. The
            ' DataSource assignment below then throws, and the Catch reports the error and returns
            ' Nothing.
            Select Case CType(Me.FormatID, ReportFormats)
                Case ReportFormats.ByAgePeriod
                    rptAgeing = New rptAgeingReport
                    With CType(rptAgeing, rptAgeingReport)
                        .ReportComment = strComment
                        .CurrencySymbol = strCurrencySymbol
                        .TrailingSymbol = blnTrailingSymbol
                    End With

                Case ReportFormats.ByGroup, ReportFormats.ByGroupSummary
                    rptAgeing = New rptAgeingReportByGroup
                    With CType(rptAgeing, rptAgeingReportByGroup)
                        .ReportComment = strComment
                        .CurrencySymbol = strCurrencySymbol
                        .TrailingSymbol = blnTrailingSymbol
                        ' Formats 2 and 3 share one layout. Summary is True only for format 3.
                        .Summary = (CType(Me.FormatID, ReportFormats) = ReportFormats.ByGroupSummary)
                    End With
            End Select

            ' The format is passed so the rows come back sorted to match the report's grouping.
            rptAgeing.DataSource = Me.LoadReportData(CType(Me.FormatID, ReportFormats))

            Return rptAgeing

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            ' Description is the text shown for each format, and ID is the value later read back
            ' as FormatID.
            Dim tblFormats As New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            Me.AddFormat(tblFormats, "By Age Period", CInt(ReportFormats.ByAgePeriod))
            ' For a singular group title T, the two account formats are listed as "By T" and "By T
            ' (Summary)".
            Me.AddFormat(tblFormats, "By " & Variables.TELLERASettings.GroupTitleSingular, CInt(ReportFormats.ByGroup))
            Me.AddFormat(tblFormats, "By " & Variables.TELLERASettings.GroupTitleSingular & " (Summary)", CInt(ReportFormats.ByGroupSummary))

            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            ' Each call builds a new setup form and replaces any earlier one held in Me.Form.
            Me.Form = New frmReportSetupBilling(Me)
            Me.Form.MdiParent = frmBase

            CType(Me.Form, frmReportSetupBilling).ShowOptions = True
            CType(Me.Form, frmReportSetupBilling).lblStartingDate.Text = "As Of Date:"
            ' With the end date turned off, the form asks for one date only. That date defaults to
            ' GetTodayOffSet and serves as the as-of date.
            CType(Me.Form, frmReportSetupBilling).UseEndDate = False
            CType(Me.Form, frmReportSetupBilling).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupBilling).StartDate = GetTodayOffSet()
            CType(Me.Form, frmReportSetupBilling).ShowStatementOptions = False
            CType(Me.Form, frmReportSetupBilling).ShowUADOption = False
            CType(Me.Form, frmReportSetupBilling).ShowCurrencyOption = True

            ' The name is left alone when account fields fill automatically.
            If Me.intGroupID <> 0 Then
                ' LoadReportData sends only this ID as @GroupID. The name is for display.
                CType(Me.Form, frmReportSetupBilling).GroupID = Me.intGroupID
                If Not Variables.TELLERASettings.AutoFillGroupFields Then
                    CType(Me.Form, frmReportSetupBilling).GroupName = Me.strGroup
                End If
            End If

            Me.Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the balances as of the start date, sorted for the format's grouping: by age period,
    ''' or by account.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As ReportFormats) As DataView
        ' This is declared outside the Try so the Catch can dispose it when the query fails.
        Dim dacAgeing As DataAccessComponent = Nothing
        Try
            dacAgeing = New DataAccessComponent
            Dim prmCollection As SqlParameterCollection = dacAgeing.ParameterCollection
            Dim dvwAgeing As DataView
            ' The age-period format sorts by AgePeriod first. The account formats drop that key,
            ' so each account's invoices from every period stay together, ordered by date and then
            ' invoice number.
            Dim strSort As String = "AgePeriod, GroupName, GroupID, Date, InvoiceNo"

            If intFormatID <> ReportFormats.ByAgePeriod Then strSort = "GroupName, GroupID, Date, InvoiceNo"

            ' These values are bound by name to the procedure's parameters.
            prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmCollection.Add("@DepartmentID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboDepartment.SelectedValue
            prmCollection.Add("@GroupID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).GroupID
            prmCollection.Add("@CurrencySymbolID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboCurrency.SelectedValue

            ' When this call leaves ReportingDatabaseConnection Nothing, the query runs on the
            ' component's own connection.
            Reports.Functions.SetReportingDatabase(Me.ReportType)

            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dvwAgeing = dacAgeing.Retrieve("tellera_BIL_AgeingReport", strSort, prmCollection)
            Else
                dvwAgeing = dacAgeing.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_AgeingReport", strSort, prmCollection)
            End If

            ' The component is disposed here on success and in the Catch on failure.
            dacAgeing.Dispose()

            Return dvwAgeing

        Catch ex As Exception
            If dacAgeing IsNot Nothing Then dacAgeing.Dispose()
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
#End Region

End Class
