' Builds the billing statement report. ShowForm opens a setup form that collects the as-of date,
' department, group, currency and display options. GetReport turns those choices into either a
' summary or a detail ActiveReports layout. GetReport builds the layout, gives it the two shared
' DataViews, and then calls LoadReportData. LoadReportData runs tellera_BIL_Statement and points
' those views at the returned detail and department tables, sorted by format. The layout already
' holds the same view objects, so loading after it is built still fills it; every step reads
' controls on Me.Form, so ShowForm has to run before GetReport or LoadReportData.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DataDynamics

Imports TELLERA.Common.Constants.ReportConstraintType
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class Statement
    Inherits TELLERA.Billing.ReportSetupBilling

    ''' <summary>
    ''' Created once and kept for the object's life. LoadReportData swaps in a new table and sort,
    ''' and GetReport gives this same instance to the layout as both subreport data and data source,
    ''' so DetailData reflects the latest load.
    ''' </summary>
    Private dvwDetail As DataView = New DataView
    ''' <summary>
    ''' Holds the second result table (department rows) from the last load and is passed to the
    ''' layout as DepartmentData.
    ''' </summary>
    Private dvwDepartment As DataView = New DataView
    ''' <summary>
    ''' Group preset by the caller. The parameterless constructor passes 0, which means no preset,
    ''' and ShowForm then leaves the form's group untouched.
    ''' </summary>
    Private intGroupID As Integer
    ''' <summary>
    ''' Group name preset by the caller. It is copied to the form only with a nonzero group ID and
    ''' only when group fields are not autofilled.
    ''' </summary>
    Private strGroup As String

#Region " Public Properties "
    ''' <summary>
    ''' Exposes the shared detail view, so callers see the rows and sort of whichever format was
    ''' loaded last; before any load it has no table.
    ''' </summary>
    Public ReadOnly Property DetailData() As DataView
        Get
            Return dvwDetail
        End Get
    End Property
#End Region

#Region " Enumerators "
    Public Enum ReportFormats
        ByGroupSummary = 1
        ByContactSummary = 2
        ByGroupDetail = 3
        ByContactDetail = 4
        byGroupContactDetail = 5
    End Enum

#End Region

#Region " Constructors/Destructors "
    Public Sub New()
        ' Chains to the main constructor with group 0 and an empty name, meaning no preset group.
        Me.New(0, String.Empty)
    End Sub

    ''' <summary>
    ''' Sets ReportType before GetData so the base loads for the statement type. Any exception goes
    ''' to ErrorHandler instead of leaving the constructor.
    ''' </summary>
    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String)
        MyBase.New()

        Try
            Me.ReportType = ReportType.Statement
            intGroupID = intGroup
            strGroup = strGroupName

            Me.Title = "Statements"
            ' Turns on group-type filtering. With a reporting database, LoadReportData sends the
            ' chosen group types as XML in @GroupTypeList.
            Me.UseGroupTypes = True

            Me.GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Private Methods "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Creates the Reporting Comment
    ''' </summary>
    ''' <param name="strDateType"></param>
    ''' -----------------------------------------------------------------------------
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strComment As String

        ' The period is the single as-of date, formatted with the user's short date pattern;
        ' statements have no end date.
        strComment = "Reporting Period: " & Strings.Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)

        If strDateType <> String.Empty Then
            strComment = strComment & " " & strDateType
        End If
        ' When the user has entered a comment, it follows the period after a blank line.
        If DirectCast(Me.Form, frmReportSetupInvoicing).ReportComment <> String.Empty Then
            strComment = strComment & ControlChars.NewLine & ControlChars.NewLine & DirectCast(Me.Form, frmReportSetupInvoicing).ReportComment
        End If

        Return strComment

    End Function

#End Region

#Region " Public Methods "
    Public Overrides Function GetReport() As ActiveReports.ActiveReport
        ' Forwards to the overload with False.
        Return GetReport(False)
    End Function

    ''' <summary>
    ''' Builds the layout for the current FormatID, loads the data, then marks contact grouping. On
    ''' any exception ErrorHandler runs and Nothing is returned, including failures rethrown by
    ''' LoadReportData.
    ''' </summary>
    Public Overloads Function GetReport(ByVal blnInvoice As Boolean) As ActiveReports.ActiveReport
        Try
            Dim rptStatement As ActiveReports.ActiveReport = Nothing

            '*** Properties to adorn invoice obtained 09/17/15. Added ActiveReports and other reference directly to TELLERA.Billing
            Dim ctlCurrency As ComboBox = DirectCast(Me.Form, frmReportSetupBilling).cboCurrency
            ' The currency combo is bound to rows with Symbol and TrailingSymbol columns. The
            ' selected row decides how amounts print, while its SelectedValue is the ID that
            ' LoadReportData sends.
            Dim drvCurrency As DataRowView = DirectCast(ctlCurrency.SelectedItem, DataRowView)
            Dim strCurrencySymbol As String = CStr(drvCurrency("Symbol"))
            Dim blnTrailingSymbol As Boolean = CBool(drvCurrency("TrailingSymbol"))

            Select Case CType(Me.FormatID, ReportFormats)
                Case ReportFormats.ByGroupSummary, ReportFormats.ByContactSummary
                    ' Both summary formats share one layout; only the ByContact flag set later
                    ' tells them apart.
                    rptStatement = New rptStatementSummary
                    With CType(rptStatement, rptStatementSummary)
                        .ReportName = "Statements"
                        .ReportTitle = DirectCast(Form, frmReportSetupBilling).txtStatementTitle.Text
                        ' dvwDetail has no rows for this format yet. LoadReportData fills it
                        ' below, which works because the layout keeps this same DataView object.
                        .SubReportData = dvwDetail
                        .DepartmentData = dvwDepartment
                        .AsOfDate = Me.StartDate
                        .ShowBillingReference = DirectCast(Me.Form, frmReportSetupBilling).chkShowBillingReference.Checked
                        ' CStr turns the check state into the text True or False for this
                        ' property.
                        .ShowPONumber = CStr(DirectCast(Me.Form, frmReportSetupBilling).chkShowPONumber.Checked)
                        .CurrencySymbol = strCurrencySymbol
                        .TrailingSymbol = blnTrailingSymbol
                    End With

                Case ReportFormats.ByGroupDetail, ReportFormats.ByContactDetail, ReportFormats.byGroupContactDetail
                    ' All three detail formats share this layout, which also takes the
                    ' transaction-notes option.
                    rptStatement = New rptStatementDetail
                    With CType(rptStatement, rptStatementDetail)
                        .ReportName = "Statements"
                        .ReportTitle = DirectCast(Form, frmReportSetupBilling).txtStatementTitle.Text
                        .SubReportData = dvwDetail
                        .DepartmentData = dvwDepartment
                        .AsOfDate = Me.StartDate
                        .ShowBillingReference = DirectCast(Me.Form, frmReportSetupBilling).chkShowBillingReference.Checked
                        .ShowPONumber = CStr(DirectCast(Me.Form, frmReportSetupBilling).chkShowPONumber.Checked)
                        .ShowTransactionNotes = CType(DirectCast(Me.Form, frmReportSetupBilling).chkShowTransactionNotes, CheckBox).Checked
                        .CurrencySymbol = strCurrencySymbol
                        .TrailingSymbol = blnTrailingSymbol
                    End With

            End Select

            ' Loading comes after the layout is configured. The sort depends on the format; for
            ' example, ByContactDetail orders by Contact, GroupName, GroupID, InvoiceNo, Date.
            Me.LoadReportData(CType(Me.FormatID, ReportFormats))
            rptStatement.DataSource = dvwDetail

            ' ByGroupSummary and ByGroupDetail leave ByContact at the layout's default. Each cast
            ' must match the layout class created above for the same format.
            Select Case CType(Me.FormatID, ReportFormats)
                Case ReportFormats.ByContactSummary
                    CType(rptStatement, rptStatementSummary).ByContact = True

                Case ReportFormats.ByContactDetail, ReportFormats.byGroupContactDetail
                    CType(rptStatement, rptStatementDetail).ByContact = True

            End Select

            Return rptStatement

        Catch ex As Exception
            ErrorHandler(ex)

            Return Nothing

        End Try

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Settup the Report Formats available for this report
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub SetFormats()
        Try
            Dim tblFormats As DataTable

            ' Builds a two-column table, with Description for display and ID holding the
            ' ReportFormats value, and publishes it as Formats for the format selector.
            tblFormats = New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            ' Group formats use the configured singular group title in their label text, so the
            ' labels follow the installation's naming while the IDs stay fixed.
            Me.AddFormat(tblFormats, "By " & Variables.TELLERASettings.GroupTitleSingular & " (Summary)", CInt(ReportFormats.ByGroupSummary))
            Me.AddFormat(tblFormats, "By Contact (Summary)", CInt(ReportFormats.ByContactSummary))
            Me.AddFormat(tblFormats, "By " & Variables.TELLERASettings.GroupTitleSingular & " (Detail)", CInt(ReportFormats.ByGroupDetail))
            Me.AddFormat(tblFormats, "By Contact (Detail)", CInt(ReportFormats.ByContactDetail))
            Me.AddFormat(tblFormats, "By " & Variables.TELLERASettings.GroupTitleSingular & ", By Contact (Detail)", CInt(ReportFormats.byGroupContactDetail))

            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Shows the Setup Form for the report
    ''' </summary>
    ''' <param name="frmBase">The Parent form for the setup form since
    ''' this will be an MDI child form</param>
    ''' -----------------------------------------------------------------------------
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            'Create and load up the neccessary form
            Me.Form = New frmReportSetupBilling(Me)

            'Set the Parent form of the report setup form
            Me.Form.MdiParent = frmBase

            ' Configures the shared billing setup form for statements: one As Of date, no end date
            ' or specific times, statement and currency options shown, and no report comment.
            CType(Me.Form, frmReportSetupBilling).ShowOptions = True
            CType(Me.Form, frmReportSetupBilling).lblStartingDate.Text = "As Of Date:"
            CType(Me.Form, frmReportSetupBilling).UseEndDate = False
            CType(Me.Form, frmReportSetupBilling).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupBilling).StartDate = GetTodayOffSet()                      'Set the default Start Date
            CType(Me.Form, frmReportSetupBilling).UseReportComment = False
            CType(Me.Form, frmReportSetupBilling).ShowStatementOptions = True
            CType(Me.Form, frmReportSetupBilling).ShowUADOption = False
            CType(Me.Form, frmReportSetupBilling).ShowCurrencyOption = True

            ' A nonzero preset group is pushed into the form. The form's GroupID is what
            ' LoadReportData later sends as @GroupID.
            If Me.intGroupID <> 0 Then
                CType(Me.Form, frmReportSetupBilling).GroupID = Me.intGroupID

                'Only set the group name if were not autofilling the fields
                If Not Variables.TELLERASettings.AutoFillGroupFields Then
                    CType(Me.Form, frmReportSetupBilling).GroupName = Me.strGroup
                End If
            End If

            'Show the report form
            Me.Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a Dataview of the data used for the report
    ''' </summary>
    ''' <param name="intFormatID"><see cref="ReportFormats">ReportFormat</see></param>
    ''' -----------------------------------------------------------------------------
    Public Sub LoadReportData(ByVal intFormatID As ReportFormats)
        ' Declared outside the Try so the Catch can dispose the component if anything fails after
        ' it is created.
        Dim dacDetail As DataAccessComponent = Nothing
        Try
            dacDetail = New DataAccessComponent(True)
            Dim prmCollection As SqlParameterCollection = dacDetail.ParameterCollection
            Dim dstStatement As DataSet

            ' Clears any parameters already on the component's collection so this call sends only
            ' the ones added below.
            prmCollection.Clear()
            prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ' These values come straight from the setup form's controls, so the form must still
            ' exist. SelectedValue on each combo is its bound ID.
            prmCollection.Add("@DepartmentID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboDepartment.SelectedValue
            prmCollection.Add("@ActivityDays", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).txtActivityDays.Value
            prmCollection.Add("@HeaderMessageID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboHeaderMessage.SelectedValue
            prmCollection.Add("@GroupID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).GroupID
            prmCollection.Add("@CurrentGroupAddress", SqlDbType.Bit).Value = DirectCast(Me.Form, frmReportSetupBilling).chkUseCurrentGroupAddress.Checked
            prmCollection.Add("@CurrencySymbolID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupBilling).cboCurrency.SelectedValue

            ' Flag parameters are added only when set. ByGroupSummary sends neither,
            ' ByContactSummary sends only @ByContact, and ByGroupDetail sends only @Detail. Both
            ' contact detail formats send both; for example, ByContactDetail gives @ByContact=1
            ' and @Detail=1.
            Select Case intFormatID
                Case ReportFormats.ByContactSummary
                    prmCollection.Add("@ByContact", SqlDbType.Bit).Value = 1

                Case ReportFormats.ByGroupDetail
                    prmCollection.Add("@Detail", SqlDbType.Bit).Value = 1

                Case ReportFormats.ByContactDetail, ReportFormats.byGroupContactDetail
                    prmCollection.Add("@ByContact", SqlDbType.Bit).Value = 1
                    prmCollection.Add("@Detail", SqlDbType.Bit).Value = 1

            End Select

            ' Sets DataAccessComponent.ReportingDatabaseConnection for this report type. It stays
            ' Nothing when there is no separate reporting database.
            Reports.Functions.SetReportingDatabase(Me.ReportType)

            ' If there is no reporting database this will be null need to pull
            ' data from live TELLERA database
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dstStatement = dacDetail.RetrieveDataset("tellera_BIL_Statement", prmCollection)
            Else
                ' Only the reporting-database call carries the group-type filter XML.
                prmCollection.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                dstStatement = dacDetail.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_Statement", prmCollection)
            End If

            'Load The Data into the internal DataViews
            Me.dvwDetail.Table = dstStatement.Tables(0)
            ' Sorting happens in the view, not the query, so the layout's grouping depends on
            ' these orders. GroupID follows GroupName so that two groups with the same name stay
            ' in separate runs.
            Select Case intFormatID
                Case ReportFormats.ByGroupSummary
                    Me.dvwDetail.Sort = "GroupName, GroupID, InvoiceDate, InvoiceNo"
                Case ReportFormats.ByContactSummary
                    Me.dvwDetail.Sort = "Contact, GroupName, GroupID, InvoiceDate, InvoiceNo"
                Case ReportFormats.ByGroupDetail
                    Me.dvwDetail.Sort = "GroupName, GroupID, InvoiceNo, Date"
                Case ReportFormats.ByContactDetail
                    Me.dvwDetail.Sort = "Contact, GroupName, GroupID, InvoiceNo, Date"
                Case ReportFormats.byGroupContactDetail
                    Me.dvwDetail.Sort = "GroupName, GroupID, Contact, InvoiceNo, Date"
            End Select
            ' The procedure has to return at least two tables: detail rows first, department rows
            ' second.
            Me.dvwDepartment.Table = dstStatement.Tables(1)

            ' PersistConnection is a shared flag on DataAccessComponent and is reset to False
            ' after each load.
            DataAccessComponent.PersistConnection = False
            dacDetail.Dispose()
            dacDetail = Nothing
            prmCollection = Nothing

            ' Only the DataSet object is released here; the two views still reference its tables.
            dstStatement.Dispose()
            dstStatement = Nothing

        Catch ex As Exception
            ' On failure the component is disposed and the exception is rethrown with its original
            ' stack, leaving GetReport's handler to report it.
            If dacDetail IsNot Nothing Then dacDetail.Dispose()
            Throw
        End Try
    End Sub

#End Region

End Class
