' Produces a sales report grouped by billing reference in one of three layouts: detailed, summary
' or resource detail. Options come from a frmReportSetupSales window when one is open, otherwise
' from saved settings through GetSetting. GetReport picks the ActiveReports class from FormatID
' and fills it with LoadReportData. LoadReportData runs one stored procedure per layout and
' records its parameters, columns and captions in AnalysisSettings. BuildReportComment supplies
' the header text, and saved-setting runs can add the criteria report's pages at the end. ShowForm
' must create the form before SetDisplayAmount, because binding the display-amount combo box casts
' Form to frmReportSetupSales.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Data.SqlClient

Public Class SalesbyBillingReference
    Inherits BaseObjects.ReportSetup

#Region "Variables"
    Private Enum DisplayAmount
        NetSales = 1
        GrossSales = 2
        Discount = 3
    End Enum

    ''' <summary>
    ''' These values become the ID column of the Formats view, and GetReport and LoadReportData
    ''' compare FormatID against them.
    ''' </summary>
    Public Enum SalesbyBillingReferenceFormat
        Detailed = 1
        Summary = 2
        ResourceDetail = 3
    End Enum

#End Region

#Region "Methods"

#Region "Default constructors"
    ''' <summary>
    ''' Passing Nothing for the Integer parameter gives 0, so the parameterless form starts with
    ''' report setup ID 0 and no temporary connection.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A supplied connection is kept as TempConnection, and LoadReportData then prefers it over the
    ''' reporting database connection.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
        Try
            MyBase.ReportSetupID = reportSetupID
            MyBase.TempConnection = connection
            MyBase.ReportType = Constants.ReportType.SalesByBillingReference

            ' The title uses the configured singular term for billing reference rather than fixed
            ' text.
            MyBase.Title = "Sales by " & TELLERASettings.BillingReferenceTitleSingular

            ' All filter groups and every status and category option are switched on in the base
            ' class before GetData is called.
            MyBase.UseBuildings = True
            MyBase.UseCategories = True
            MyBase.UseStatuses = True
            MyBase.UseEventTypes = True
            MyBase.UseGroupTypes = True
            MyBase.ShowStatusBookedSpace = True
            MyBase.ShowStatusInfoOnly = True
            MyBase.ShowStatusCanceled = True
            MyBase.ShowStatusWait = True
            MyBase.ShowCategoryCAT = True
            MyBase.ShowCategoryRES = True
            MyBase.ShowCategoryROM = True
            MyBase.ShowCategoryRSO = True

            MyBase.GetData()
            ' Analysis rows are identified at reservation level, which matches the @ReservationID
            ' parameter registered for the detailed layout.
            MyBase.AnalysisSettings.IDLevel = Constants.AnalysisIDLevel.Reservation
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Builds the header text from three parts: the period line, an optional group name and an
    ''' optional free-text comment separated by a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strPeriod As String
        Dim strComment As String

        ' Build the reporting date range
        If Format(MyBase.StartDate, TELLERAUser.FormatDateShort) = Format(MyBase.EndDate, TELLERAUser.FormatDateShort) Then
            strPeriod = "Reporting Period: " & Format(MyBase.StartDate, TELLERAUser.FormatDateShort)
        Else
            strPeriod = "Reporting Period: " & Format(MyBase.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(MyBase.EndDate, TELLERAUser.FormatDateShort)
        End If

        ' Every caller in this class passes an empty string, so nothing is appended here.
        If Len(strDateType) > 0 Then
            strPeriod = strPeriod & " " & strDateType
        End If

        Dim strReportComment As String = String.Empty
        Dim strGroupName As String = String.Empty
        Dim intGroupID As Integer
        ' Set the Report Comment if one exists
        If MyBase.Form IsNot Nothing Then
            strReportComment = CType(MyBase.Form, frmReportSetupSales).ReportComment
            intGroupID = CType(MyBase.Form, frmReportSetupSales).GroupID
            strGroupName = CType(MyBase.Form, frmReportSetupSales).GroupName
        Else
            strReportComment = CType(MyBase.GetSetting("ReportComment", String.Empty), String)
            intGroupID = CType(MyBase.GetSetting("GroupID", 0), Integer)
            ' Only a positive saved group ID triggers a name lookup against tblGroup. If no row
            ' matches, strGroupName stays empty and the header ends with " - ".
            If intGroupID > 0 Then
                Dim data As New DataAccessComponent

                Dim reader As DataTableReader = data.ExecuteReader(MyBase.TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & intGroupID)
                If reader.Read Then
                    strGroupName = reader("GroupName")
                End If
                reader.Close()
                data.Dispose()
                reader = Nothing
            End If
        End If

        ' Example: a period from 1st to 7th with group 12 named "Board", plus a comment, gives
        ' "Reporting Period: <1st> thru <7th> - Board", a blank line, then the comment.
        strComment = strPeriod
        ' A selected group (ID above 0) appends " - " and the group name to the period line.
        If intGroupID > 0 Then
            strComment &= " - " & strGroupName
        End If


        ' The two vbNewLine values leave an empty line between the period line and the user's
        ' comment.
        If Len(strReportComment) > 0 Then
            strComment = strComment & vbNewLine & vbNewLine & strReportComment
        End If

        Return strComment
    End Function

    ''' <summary>
    ''' Returns Nothing if any step throws, after ErrorHandler has handled the exception.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Dim curReport As DataDynamics.ActiveReports.ActiveReport = Nothing
        Dim strDisplayAmount As String
        ' This flag is only read from settings, so with a setup window open it stays False and no
        ' criteria pages are appended.
        Dim blnIncludeReportCriteria As Boolean   'Boolean indicating of the report Criteria should be included.
        Try
            ' Generate report
            If MyBase.Form IsNot Nothing Then
                ' The window case uses the combo box's visible text, for example "Gross Sales", as
                ' the label shown on the report.
                strDisplayAmount = CType(MyBase.Form, frmReportSetupSales).cboDisplayAmount.Text
            Else
                ' The saved case maps the stored number to the same text. For example, 2 gives
                ' "Gross Sales", and an unknown number gives an empty string.
                Dim intDisplayAmount As Integer = CType(MyBase.GetSetting("DisplayAmount", CInt(DisplayAmount.NetSales)), Integer)
                ' Set the Display Type
                strDisplayAmount = GetDisplayAmount(intDisplayAmount)
                blnIncludeReportCriteria = CType(MyBase.GetSetting("IncludeReportCriteria", False), Boolean)
            End If

            ' Each branch pairs a report class with the matching LoadReportData layout and passes
            ' currency symbol ID 0.
            Select Case MyBase.FormatID
                Case SalesbyBillingReferenceFormat.Detailed
                    curReport = New rptSalesByBillingReference()
                    curReport.DataSource = LoadReportData(SalesbyBillingReferenceFormat.Detailed, 0)
                    CType(curReport, rptSalesByBillingReference).ReportComment = BuildReportComment("")
                    CType(curReport, rptSalesByBillingReference).DisplayAmount = strDisplayAmount

                Case SalesbyBillingReferenceFormat.Summary
                    curReport = New rptSalesByBillingReferenceSummary()
                    curReport.DataSource = LoadReportData(SalesbyBillingReferenceFormat.Summary, 0)
                    CType(curReport, rptSalesByBillingReferenceSummary).ReportComment = BuildReportComment("")
                    CType(curReport, rptSalesByBillingReferenceSummary).DisplayAmount = strDisplayAmount

                Case SalesbyBillingReferenceFormat.ResourceDetail
                    curReport = New rptSalesByBillingReference_ResourceDetail()
                    curReport.DataSource = LoadReportData(SalesbyBillingReferenceFormat.ResourceDetail, 0)
                    CType(curReport, rptSalesByBillingReference_ResourceDetail).ReportComment = BuildReportComment("")
                    CType(curReport, rptSalesByBillingReference_ResourceDetail).DisplayAmount = strDisplayAmount

            End Select
            ' Both reports must be run before their pages exist in Document.Pages. The criteria
            ' report's pages are then added after the main report's last page.
            If blnIncludeReportCriteria = True Then
                curReport.PageSettings.Margins = New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                curReport.Run()
                ' The criteria report receives the format's display name from GetFormat, so that
                ' name has to match the one in the Formats list.
                Dim criteriaReport As DataDynamics.ActiveReports.ActiveReport = MyBase.GetReportCriteriaReport(False, GetFormat(CType(MyBase.FormatID, SalesbyBillingReferenceFormat)))
                criteriaReport.Run()
                curReport.Document.Pages.AddRange(criteriaReport.Document.Pages)
            End If
            Return curReport
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills the base class's Formats with a Description/ID view. Each ID equals the enum value
    ''' that GetReport later matches through FormatID.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As New DataTable("Data")

            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dt, GetFormat(SalesbyBillingReferenceFormat.Detailed), SalesbyBillingReferenceFormat.Detailed)
            AddFormat(dt, GetFormat(SalesbyBillingReferenceFormat.Summary), SalesbyBillingReferenceFormat.Summary)
            AddFormat(dt, GetFormat(SalesbyBillingReferenceFormat.ResourceDetail), SalesbyBillingReferenceFormat.ResourceDetail)

            MyBase.Formats = New DataView(dt)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the display name of each layout. Any other value yields an empty string.
    ''' </summary>
    Private Function GetFormat(ByVal format As SalesbyBillingReferenceFormat) As String
        Select Case format
            Case SalesbyBillingReferenceFormat.Detailed : Return "Detailed"
            Case SalesbyBillingReferenceFormat.ResourceDetail : Return "Resource Detail"
            Case SalesbyBillingReferenceFormat.Summary : Return "Summary"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Binds the display-amount combo box so that SelectedValue returns the DisplayAmount number
    ''' that LoadReportData reads. It needs Form to already be a frmReportSetupSales.
    ''' </summary>
    Private Sub SetDisplayAmount()
        Try
            Dim dt As New DataTable("Data")

            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))

            ' AddFormat is reused here to add description/ID rows, the same way the formats list
            ' is built.
            AddFormat(dt, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)


            Dim dvReportType As New DataView(dt)

            CType(MyBase.Form, frmReportSetupSales).cboDisplayAmount.DataSource = dvReportType
            CType(MyBase.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
            CType(MyBase.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The returned text is used both for the combo rows and as the report label in saved-setting
    ''' runs.
    ''' </summary>
    Private Function GetDisplayAmount(ByVal display As DisplayAmount) As String
        Select Case display
            Case DisplayAmount.NetSales : Return "Net Sales"
            Case DisplayAmount.GrossSales : Return "Gross Sales"
            Case DisplayAmount.Discount : Return "Discount"

            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' The order matters: the form must exist before SetDisplayAmount binds its combo box, and
    ''' binding happens before Show so the list is filled when the window appears.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            'Create instance of report form
            MyBase.Form = New frmReportSetupSales(Me)

            MyBase.Form.MdiParent = frmBase

            SetDisplayAmount()

            MyBase.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the shared parameters, runs the stored procedure for the layout and returns its rows
    ''' as a DataView. As a side effect it replaces AnalysisSettings with that layout's procedure,
    ''' parameters, columns and captions.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView
        Dim data As New DataAccessComponent
        Try

            Dim params As SqlParameterCollection = data.ParameterCollection()
            Dim dv As DataView = Nothing

            params.Add("@ReportStartDate", SqlDbType.DateTime).Value = MyBase.StartDate
            params.Add("@ReportEndDate", SqlDbType.DateTime).Value = MyBase.EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            params.Add("@UserID", SqlDbType.Int).Value = MyBase.GetUserID
            params.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

            ' Set up the parameters for the specific report execution
            Dim bitBookingStart As Boolean
            Dim intDisplayAmount As Integer
            Dim bitIncludeInactiveRooms As Boolean
            Dim intGroupID As Integer

            Dim bitShowZeroAmount As Boolean
            ' Without a window, "booking starts only" is always True, and the other options fall
            ' back to saved settings with the defaults shown.
            If Me.Form IsNot Nothing Then
                bitBookingStart = MyBase.Form.BookingStartsOnly
                intDisplayAmount = CInt(CType(MyBase.Form, frmReportSetupSales).cboDisplayAmount.SelectedValue)
                bitIncludeInactiveRooms = MyBase.Form.IncludeInactiveRooms
                intGroupID = CType(MyBase.Form, frmReportSetupSales).GroupID
                bitShowZeroAmount = CType(MyBase.Form, frmReportSetupSales).chkShowZeroAmounts.Checked
            Else
                bitBookingStart = True
                intDisplayAmount = CType(MyBase.GetSetting("DisplayAmount", CInt(DisplayAmount.NetSales)), Integer)
                bitIncludeInactiveRooms = CType(MyBase.GetSetting("IncludeInactiveRooms", False), Boolean)
                intGroupID = CType(MyBase.GetSetting("GroupID", 0), Integer)
                bitShowZeroAmount = CType(MyBase.GetSetting("ShowZeroAmount", False), Boolean)
            End If
            params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bitBookingStart

            ' Set the Display Type
            params.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount

            Dim strSP As String = String.Empty
            ' AnalysisSettings is cleared on every call so parameters, columns and captions from
            ' an earlier layout do not carry over.
            Me.AnalysisSettings.OtherParameters.Clear()
            Me.AnalysisSettings.ClearColumns()
            Me.AnalysisSettings.Captions.Clear()
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("Amount", "Sales"))

            ' The reporting database is only selected when no temporary connection was supplied.
            If MyBase.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(MyBase.ReportType)
            End If
            Select Case intFormatID
                Case SalesbyBillingReferenceFormat.Detailed
                    strSP = "tellera_RPT_SalesbyBillingReference"

                    params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bitIncludeInactiveRooms
                    params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

                    ' With a temporary connection, or with no reporting connection, the procedure
                    ' runs without the five XML filter lists. Those lists are only added when
                    ' running against the reporting database connection.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then
                        If MyBase.TempConnection Is Nothing Then
                            dv = data.Retrieve(strSP, "CurrencyDescription, BillingReference, GroupName, EventName", params)
                        Else
                            dv = data.Retrieve(MyBase.TempConnection, strSP, "CurrencyDescription, BillingReference, GroupName, EventName", params)
                        End If
                    Else
                        params.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Building])
                        params.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Status])
                        params.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[EventType])
                        params.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[GroupType])
                        params.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Category])

                        dv = data.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strSP, "CurrencyDescription, BillingReference, GroupName, EventName", params)
                    End If

                    ' Seven visible columns, with column 6 formatted as money. In each layout the
                    ' money column index is one less than ColumnsVisible.
                    Me.AnalysisSettings.ColumnsVisible = 7
                    Me.AnalysisSettings.MoneyColumns.Add(6)
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("BillingReference", TELLERASettings.BillingReferenceTitleSingular))
                    ' Registers each parameter name with a result column name and a SQL type; this
                    ' layout adds billing reference, group and reservation.
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BillingReference", "BillingReference", SqlDbType.NVarChar))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@DetailGroupID", "GroupID", SqlDbType.NVarChar))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ReservationID", "ResID", SqlDbType.NVarChar))

                ' The resource-detail layout has 9 visible columns. Column 1 is a date, column 2 a
                ' time and column 8 money, and it registers category and resource parameters.
                Case SalesbyBillingReferenceFormat.ResourceDetail
                    strSP = "tellera_RPT_SalesbyBillingReference_ResourceDetail"

                    params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bitIncludeInactiveRooms
                    params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then
                        If MyBase.TempConnection Is Nothing Then
                            dv = data.Retrieve(strSP, "CurrencyDescription, BillingReference, Date, TimeBookingStart, GroupName", params)
                        Else
                            dv = data.Retrieve(MyBase.TempConnection, strSP, "CurrencyDescription, BillingReference, Date, TimeBookingStart, GroupName", params)
                        End If
                    Else
                        params.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Building])
                        params.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Status])
                        params.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[EventType])
                        params.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[GroupType])
                        params.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Category])

                        dv = data.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strSP, "CurrencyDescription, BillingReference, Date, TimeBookingStart, GroupName", params)
                    End If

                    Me.AnalysisSettings.ColumnsVisible = 9
                    Me.AnalysisSettings.DateColumns.Add(1)
                    Me.AnalysisSettings.TimeColumns.Add(2)
                    Me.AnalysisSettings.MoneyColumns.Add(8)
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("BillingReference", TELLERASettings.BillingReferenceTitleSingular))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BillingReference", "BillingReference", SqlDbType.NVarChar))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@CategoryID", "CategoryID", SqlDbType.NVarChar))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ResourceID", "ResourceID", SqlDbType.NVarChar))
                ' The summary layout returns only currency and billing-reference rows, so it has 2
                ' visible columns and a single billing-reference parameter.
                Case SalesbyBillingReferenceFormat.Summary
                    'Define SP that will populate the report
                    strSP = "tellera_RPT_SalesbyBillingReference_Summary"

                    params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bitIncludeInactiveRooms
                    params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then
                        If MyBase.TempConnection Is Nothing Then
                            dv = data.Retrieve(strSP, "CurrencyDescription, BillingReference", params)
                        Else
                            dv = data.Retrieve(MyBase.TempConnection, strSP, "CurrencyDescription, BillingReference", params)
                        End If
                    Else
                        params.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Building])
                        params.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Status])
                        params.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[EventType])
                        params.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[GroupType])
                        params.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Category])

                        dv = data.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strSP, "CurrencyDescription, BillingReference", params)
                    End If

                    Me.AnalysisSettings.ColumnsVisible = 2
                    Me.AnalysisSettings.MoneyColumns.Add(1)
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("BillingReference", TELLERASettings.BillingReferenceTitleSingular))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BillingReference", "BillingReference", SqlDbType.NVarChar))

            End Select

            ' The same parameter collection built above is stored, including the XML filter lists
            ' when they were added.
            Me.AnalysisSettings.Parameters = params
            Me.AnalysisSettings.StoredProcedure = strSP

            ' Unless zero amounts are requested, rows whose Amount equals 0 are hidden by the
            ' view's filter rather than removed from the data.
            If Not bitShowZeroAmount Then
                dv.RowFilter = "Amount <> 0"
            End If

            ' data is set to Nothing after disposal so the Finally block does not dispose it
            ' again. On an exception, Finally disposes it instead.
            data.Dispose()
            data = Nothing
            params = Nothing

            Return dv
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            If data IsNot Nothing Then data.Dispose()
        End Try
    End Function
#End Region

End Class
