' Builds the General Ledger Distribution billing report in one of three layouts: by invoice, by
' account or summary. ShowForm creates the setup form, and GetReport, BuildReportComment and
' LoadReportData all read their settings from it by casting Me.Form, so they depend on that form
' existing. GetReport picks the layout from FormatID and calls LoadReportData, which runs the same
' stored procedure and fills the shared dvwHeader and, for the by-invoice layout, dvwAccounts.
' GetReport then hands those views, a period comment and the selected currency settings to the
' report object. Errors in the public entry points go to the shared error handler; LoadReportData
' rethrows, so a failed load makes GetReport return Nothing.
Imports TELLERA.Common

Public Class GeneralLedgerDistribution
    Inherits TELLERA.Billing.ReportSetupBilling
    ''' <summary>
    ''' Group passed to the constructor; ShowForm reads it only to preset the form, and 0 means no
    ''' preset.
    ''' </summary>
    Private intGroupID As Integer
    Private strGroup As String
    ''' <summary>
    ''' Shared between LoadReportData, which fills it, and GetReport, which binds it. The by-account
    ''' and summary loads replace this instance; the by-invoice load only swaps its Table.
    ''' </summary>
    Private dvwHeader As DataView = New DataView
    Private dvwAccounts As DataView = New DataView

#Region " Constructors "

    Public Sub New()
        ' Delegates with group 0, so ShowForm presets no group.
        Me.New(0, String.Empty)
    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String)
        Try
            Me.Title = "General Ledger Distribution"
            Me.ReportType = Common.Constants.ReportType.GeneralLedgerDistribution
            intGroupID = intGroup
            strGroup = strGroupName
            ' ReportType and UseGroupTypes are set before the base GetData call so they are
            ' already in place when it runs.
            Me.UseGroupTypes = True
            MyBase.GetData()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Public Properties & Methods "

    ''' <summary>
    ''' Dates are compared as short-format strings, so a start and end on the same day give
    ''' "Reporting Period: &lt;date&gt;", while different days give "&lt;start&gt; thru
    ''' &lt;end&gt;". A non-empty strDateType is appended after a space, and any form comment is
    ''' appended after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strComment As String

        If Format(MyBase.StartDate, Globals.Variables.TELLERAUser.FormatDateShort) = Format(MyBase.EndDate, Globals.Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(MyBase.StartDate, Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(MyBase.StartDate, Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(MyBase.EndDate, Globals.Variables.TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then
            strComment = strComment & " " & strDateType
        End If

        If CType(Me.Form, frmReportSetupGeneralLedgerDistribution).ReportComment <> String.Empty Then
            strComment = strComment & ControlChars.CrLf & ControlChars.CrLf & CType(Me.Form, frmReportSetupGeneralLedgerDistribution).ReportComment
        End If

        Return strComment

    End Function

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try

            Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing
            ' Currency symbol and placement come from the selected combo row. With no selection,
            ' the cast or field read throws, and the handler below makes the method return
            ' Nothing.
            Dim drwCurrency As DataRowView = CType(CType(Me.Form, frmReportSetupGeneralLedgerDistribution).cboCurrency.SelectedItem, DataRowView)
            Dim strSymbol As String = CStr(drwCurrency("Symbol"))
            Dim blnTrailingSymbol As Boolean = CBool(drwCurrency("TrailingSymbol"))


            ' A FormatID outside 1 to 3 matches no case, so rptTemp stays Nothing and is returned.
            Select Case CType(MyBase.FormatID, ReportFormats)
                Case ReportFormats.ByInvoice

                    rptTemp = New rptGeneralLedgerDistributionByInvoice
                    ' Data must be loaded before DataSource is assigned, because the by-account
                    ' and summary loads replace the dvwHeader instance and an earlier binding
                    ' would keep the old view.
                    LoadReportData(ReportFormats.ByInvoice)
                    rptTemp.DataSource = dvwHeader
                    ' Only the by-invoice layout receives the second view of account lines.
                    CType(rptTemp, rptGeneralLedgerDistributionByInvoice).Accounts = dvwAccounts
                    CType(rptTemp, rptGeneralLedgerDistributionByInvoice).ReportComment = BuildReportComment("")
                    CType(rptTemp, rptGeneralLedgerDistributionByInvoice).CurrencySymbol = strSymbol
                    CType(rptTemp, rptGeneralLedgerDistributionByInvoice).TrailingSymbol = blnTrailingSymbol


                Case ReportFormats.ByAccount

                    rptTemp = New rptGeneralLedgerDistributionByAccount
                    LoadReportData(ReportFormats.ByAccount)
                    rptTemp.DataSource = dvwHeader
                    CType(rptTemp, rptGeneralLedgerDistributionByAccount).ReportComment = BuildReportComment("")
                    CType(rptTemp, rptGeneralLedgerDistributionByAccount).CurrencySymbol = strSymbol
                    CType(rptTemp, rptGeneralLedgerDistributionByAccount).TrailingSymbol = blnTrailingSymbol


                Case ReportFormats.Summary

                    rptTemp = New rptGeneralLedgerDistributionSummary
                    LoadReportData(ReportFormats.Summary)
                    rptTemp.DataSource = dvwHeader
                    CType(rptTemp, rptGeneralLedgerDistributionSummary).ReportComment = BuildReportComment("")
                    CType(rptTemp, rptGeneralLedgerDistributionSummary).CurrencySymbol = strSymbol
                    CType(rptTemp, rptGeneralLedgerDistributionSummary).TrailingSymbol = blnTrailingSymbol

            End Select

            Return rptTemp

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region " Private Properties & Methods "

#Region " Enumerations "
    Public Enum ReportFormats
        ByInvoice = 1
        ByAccount = 2
        Summary = 3
    End Enum


#End Region

    ''' <summary>
    ''' Supplies the layout choices as a Description/ID table whose IDs equal the ReportFormats
    ''' values that GetReport switches on.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            Dim dtbFormat As New DataTable("Data")

            dtbFormat.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormat.Columns.Add("ID", System.Type.GetType("System.Int32"))

            MyBase.AddFormat(dtbFormat, "By Invoice", ReportFormats.ByInvoice)
            MyBase.AddFormat(dtbFormat, "By Account", ReportFormats.ByAccount)
            MyBase.AddFormat(dtbFormat, "Summary", ReportFormats.Summary)

            MyBase.Formats = New DataView(dtbFormat)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Creates the setup form that the other methods read from. The date labels are renamed to
    ''' transaction dates and specific times are hidden for this report.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            MyBase.Form = New frmReportSetupGeneralLedgerDistribution(Me)

            MyBase.Form.MdiParent = frmBase
            CType(MyBase.Form, frmReportSetupGeneralLedgerDistribution).lblStartingDate.Text = "First Transaction Date:"
            CType(MyBase.Form, frmReportSetupGeneralLedgerDistribution).lblEndingDate.Text = "Last Transaction Date"
            CType(MyBase.Form, frmReportSetupGeneralLedgerDistribution).ShowSpecificTimes = False
            ' The group is preset only when one was passed. The name is copied only when
            ' AutoFillGroupFields is off.
            If intGroupID <> 0 Then
                CType(MyBase.Form, frmReportSetupGeneralLedgerDistribution).GroupID = intGroupID
                If Not TELLERA.Common.Globals.Variables.TELLERASettings.AutoFillGroupFields Then CType(MyBase.Form, frmReportSetupGeneralLedgerDistribution).GroupName = strGroup
            End If
            MyBase.Form.Show()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub LoadReportData(ByVal intFormatID As Integer)

        Dim dacReports As TELLERA.Common.DataAccessComponent = Nothing
        Try
            dacReports = New TELLERA.Common.DataAccessComponent
            Dim prmReports As SqlClient.SqlParameterCollection = dacReports.ParameterCollection

            prmReports.Add("@ReportStartDate", SqlDbType.DateTime).Value = MyBase.StartDate
            prmReports.Add("@ReportEndDate", SqlDbType.DateTime).Value = MyBase.EndDate
            prmReports.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            prmReports.Add("@UserID", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.ID

            prmReports.Add("@DepartmentID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupGeneralLedgerDistribution).cboDepartment.SelectedValue
            prmReports.Add("@PaymentsOnly", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupGeneralLedgerDistribution).chkPaymentsOnly.Checked
            prmReports.Add("@ShowAppliedDeposits", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupGeneralLedgerDistribution).chkShowAppliedDeposits.Checked
            prmReports.Add("@CurrencySymbolID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupGeneralLedgerDistribution).cboCurrency.SelectedValue
            ' Sent as the plain integer layout ID, 1 to 3.
            prmReports.Add("@Format", SqlDbType.Int).Value = intFormatID

            Reports.Functions.SetReportingDatabase(MyBase.ReportType)
            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.ByInvoice
                    Dim dstReports As DataSet

                    ' Without a dedicated reporting connection, the default connection is used and
                    ' no group-type filter is sent. With one, the group-type constraint is added
                    ' as an XML parameter.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        dstReports = dacReports.RetrieveDataset("tellera_BIL_GeneralLedgerDistribution", prmReports)
                    Else
                        prmReports.Add("@GroupTypeList", SqlDbType.Xml).Value = MyBase.GetFilterXML(Constants.ReportConstraintType.GroupType)
                        dstReports = dacReports.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_GeneralLedgerDistribution", prmReports)
                    End If

                    ' The by-invoice result has two tables: headers in table 0 and account lines
                    ' in table 1. They are sorted so that invoices appear in order and account
                    ' lines group by transaction.
                    dvwHeader.Table = dstReports.Tables(0)
                    dvwHeader.Sort = "InvoiceNo, InvoiceDate"
                    dvwAccounts.Table = dstReports.Tables(1)
                    dvwAccounts.Sort = "TransactionID, AccountNo"
                Case ReportFormats.ByAccount, ReportFormats.Summary
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        ' These layouts read a single result, returned as a view already sorted by
                        ' account and then invoice.
                        dvwHeader = dacReports.Retrieve("tellera_BIL_GeneralLedgerDistribution", "Account, InvoiceNo", prmReports)
                    Else
                        prmReports.Add("@GroupTypeList", SqlDbType.Xml).Value = MyBase.GetFilterXML(Constants.ReportConstraintType.GroupType)
                        dvwHeader = dacReports.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_GeneralLedgerDistribution", "Account, InvoiceNo", prmReports)
                    End If
                    TELLERA.Reservations.Functions.PrepareConfirmationDetail(dvwHeader, True)

            End Select

            ' Group filtering is applied after loading, on whichever view was produced. GroupID 0
            ' or -1 keeps all rows; GroupID 42, for example, gives the filter "GroupID = 42".
            If CType(Me.Form, frmReportSetupGeneralLedgerDistribution).GroupID <> 0 _
                AndAlso CType(Me.Form, frmReportSetupGeneralLedgerDistribution).GroupID <> -1 Then dvwHeader.RowFilter = "GroupID = " & CType(Me.Form, frmReportSetupGeneralLedgerDistribution).GroupID

            dacReports.Dispose()
            dacReports = Nothing
            prmReports = Nothing

        Catch ex As Exception
            ' The component is disposed on both the success and failure paths. The rethrow leaves
            ' reporting to GetReport's handler.
            If dacReports IsNot Nothing Then dacReports.Dispose()
            Throw
        End Try
    End Sub

#End Region

End Class
