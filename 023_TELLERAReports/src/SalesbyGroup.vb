Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports DataDynamics
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


''' <summary>
''' Sales report per group, either by booking date or by date added. It shows net sales, gross
''' sales or discount and feeds the analysis grid at booking level.
''' </summary>
Public Class SalesbyGroup

    Inherits ReportSetup

#Region "Constructors"

    Public Sub New()
        ' Runs with no saved setup and no temporary connection.
        Me.New(0, Nothing)
    End Sub

    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        MyBase.New()

        Try

            Me.ReportType = ReportType.SalesByGroup
            Me.Title = "Sales by " & TELLERASettings.GroupTitleSingular
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.UseBuildings = True
            Me.UseCategories = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryROM = True
            Me.ShowCategoryRSO = True
            Me.GetData()

            Me.AnalysisSettings.IDLevel = AnalysisIDLevel.Booking
            Me.AnalysisSettings.ColumnsVisible = 5
            ' Column indexes follow the procedure's result order: 2 and 3 are numeric and 4 is
            ' money, out of 5 visible columns.
            Me.AnalysisSettings.NumberColumns.Add(2)
            Me.AnalysisSettings.NumberColumns.Add(3)
            Me.AnalysisSettings.MoneyColumns.Add(4)
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("Amount", "Sales"))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupTypeDescription", TELLERASettings.GroupTitleSingular & " Type"))
            ' Drilling into a row passes its GroupID column as @DetailGroupID.
            Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@DetailGroupID", "GroupID", SqlDbType.Int))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Private Enums"

    Private Enum DisplayAmount
        NetSales = 1
        GrossSales = 2
        Discount = 3
    End Enum

    Public Enum SalesbyGroupFormat
        ByBookingDate = 1
        ByDateAdded = 2
    End Enum

#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Builds the text below the report title: the period, the date type, the group name, then
    ''' any user comment after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        'function will construct the header text for the reports
        'that appears below the reporting date range
        'basically, the report date and time of day stuff

        With Me

            Dim strText As String

            ' Dates are compared as formatted short dates, so times are ignored. For example,
            ' 08:00 and 17:00 on the same day give a single date.
            If Format(.StartDate, TELLERAUser.FormatDateShort) = Format(.EndDate, TELLERAUser.FormatDateShort) Then
                'start and end dates are the same...
                strText = "Reporting Period: " & Format(.StartDate, TELLERAUser.FormatDateShort)
            Else
                'report specified date range
                strText = "Reporting Period: " & Format(.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(.EndDate, TELLERAUser.FormatDateShort)
            End If

            ' strDateType is "(Booking Dates)" or "(Date Added)" from GetReport. An empty
            ' value adds nothing.
            If Len(strDateType) > 0 Then strText &= " " & strDateType

            Dim strReportComment As String = String.Empty
            Dim strGroupName As String = String.Empty
            Dim intGroupID As Integer

            If Me.Form IsNot Nothing Then
                'build report from the form (user is compiling the report)
                strReportComment = CType(.Form, frmReportSetupSales).ReportComment
                intGroupID = CType(.Form, frmReportSetupSales).GroupID
                strGroupName = CType(.Form, frmReportSetupSales).GroupName
            Else
                'build report from existing report setup
                strReportComment = CStr(.GetSetting("ReportComment", String.Empty))
                intGroupID = CInt(.GetSetting("GroupID", 0))
                ' A saved GroupID of 0 or less skips the lookup, and the group name stays
                ' empty.
                If intGroupID > 0 Then
                    Dim da As New DataAccessComponent
                    Dim dr As DataTableReader = da.ExecuteReader(.TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & intGroupID)
                    If dr.Read Then
                        strGroupName = CType(dr.Item("GroupName"), String)
                    End If
                    ' The reader is closed before its data access component is disposed.
                    dr.Close()
                    da.Dispose()
                    dr = Nothing
                End If
            End If

            ' Only a selected group (ID above 0) appends " - " and the name, which stays
            ' empty when no group was found.
            If intGroupID > 0 Then
                strText = strText & " - " & strGroupName
            End If

            If Len(strReportComment) > 0 Then
                ' The two line breaks leave a blank line between the period line and the
                ' comment.
                strText &= vbCrLf & vbCrLf & strReportComment
            End If

            Return strText

        End With

    End Function

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Return a reference to the report
    ''' </summary>
    ''' <returns>ActiveReport</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function GetReport() As ActiveReport

        Try

            Dim rpt As ActiveReport = Nothing
            Dim strDisplayAmount As String
            Dim blnIncludeReportCriteria As Boolean

            'retrieve the data
            'based on anticipated/actual report setup properties
            If Me.Form IsNot Nothing Then
                'report is being compiled by user
                'get properties from the form control values
                strDisplayAmount = CType(Me.Form, frmReportSetupSales).cboDisplayAmount.Text
            Else
                'report is run from existing saved report 
                'get properties from stored report settings
                Dim intDisplayAmount As Integer = CInt(Me.GetSetting("DisplayAmount", 1))
                ' A stored value outside 1 to 3 gives an empty label.
                strDisplayAmount = GetDisplayAmount(CType(intDisplayAmount, DisplayAmount))
                ' Only a saved setup can turn this on. When the form is open the flag stays
                ' False, so no criteria page is added.
                blnIncludeReportCriteria = CBool(Me.GetSetting("IncludeReportCriteria", False))
            End If

            rpt = New rptSalesByGroup
            CType(rpt, rptSalesByGroup).DisplayAmount = strDisplayAmount

            ' A FormatID that matches neither case leaves the data source and report comment
            ' unset.
            Select Case CType(Me.FormatID, SalesbyGroup.SalesbyGroupFormat)
                Case TELLERA.Reports.SalesbyGroup.SalesbyGroupFormat.ByBookingDate
                    ' 0 is passed as the currency symbol ID.
                    rpt.DataSource = LoadReportData(SalesbyGroupFormat.ByBookingDate, 0)
                    CType(rpt, rptSalesByGroup).ReportComment = BuildReportComment("(Booking Dates)")
                Case TELLERA.Reports.SalesbyGroup.SalesbyGroupFormat.ByDateAdded
                    rpt.DataSource = LoadReportData(SalesbyGroupFormat.ByDateAdded, 0)
                    CType(rpt, rptSalesByGroup).ReportComment = BuildReportComment("(Date Added)")
            End Select


            'include report criteria if requested
            If blnIncludeReportCriteria = True Then

                'because setting any one page margin makes it look for a "PageSetup" on the document by default
                'a new page with all default settings is added to the document causing an extraneous blank page at the end
                'of the report when the footers for the report are printed. this 'if' clause applies custom margins to the document's
                'page settings with the hope that the default margins won't be used if custom margins are specified
                Dim paperMargins As New Margins(0.5F, 0.25F, 0.4F, 0.25F)
                rpt.PageSettings.Margins = paperMargins

                ' The main report must run before its pages exist. The criteria report is run
                ' too, and its pages are appended after the last report page.
                rpt.Run()

                'concatenate report criteria
                Dim rptCriteria As ActiveReport = Me.GetReportCriteriaReport(False, GetFormat(CType(Me.FormatID, SalesbyGroup.SalesbyGroupFormat)))
                rptCriteria.Run()
                rpt.Document.Pages.AddRange(rptCriteria.Document.Pages)
            End If

            Return rpt

        Catch ex As Exception
            ErrorHandler(ex)
            ' Any error is passed to ErrorHandler and Nothing is returned, so callers must
            ' allow for a missing report.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Set the combo box format options
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Sub SetFormats()

        Try

            ' The combo reads the Description and ID columns, so these names must match its
            ' display and value members.
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            AddFormat(dt, GetFormat(SalesbyGroupFormat.ByBookingDate), SalesbyGroupFormat.ByBookingDate)
            AddFormat(dt, GetFormat(SalesbyGroupFormat.ByDateAdded), SalesbyGroupFormat.ByDateAdded)
            Formats = New DataView(dt)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Function GetFormat(ByVal format As SalesbyGroupFormat) As String

        Select Case format
            Case SalesbyGroupFormat.ByBookingDate
                Return "By Booking Date"
            Case SalesbyGroupFormat.ByDateAdded
                Return "By Date Added"
            Case Else
                ' An unknown format returns an empty caption.
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Set the display amount combo box options
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub SetDisplayAmount()

        Try

            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            ' Rows are listed in this order. Each ID equals the DisplayAmount value that is
            ' stored in settings and passed as @DisplayAmount.
            AddFormat(dt, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)

            Dim vw As New DataView(dt)
            ' This requires Me.Form to be a frmReportSetupSales. A Nothing or other form type
            ' ends up in ErrorHandler.
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DataSource = vw
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Function GetDisplayAmount(ByVal display As DisplayAmount) As String

        Select Case display
            Case DisplayAmount.NetSales
                Return "Net Sales"
            Case DisplayAmount.GrossSales
                Return "Gross Sales"
            Case DisplayAmount.Discount
                Return "Discount"
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Show the form
    ''' </summary>
    ''' <param name="frmBase">MDI Parent form</param>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try
            Me.Form = New frmReportSetupSales(Me)
            Me.Form.MdiParent = frmBase
            ' This must run after Me.Form is created, because SetDisplayAmount casts Me.Form
            ' to frmReportSetupSales.
            SetDisplayAmount()
            Me.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' intFormatID selects the stored procedure. The other options come from the open form when
    ''' there is one, else from saved settings.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView

        Dim da As DataAccessComponent = Nothing
        Try

            da = New DataAccessComponent
            Dim sp As SqlClient.SqlParameterCollection = da.ParameterCollection
            Dim dvData As DataView = Nothing

            With sp

                'add parameters
                .Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
                .Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
                .Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
                .Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
                .Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

                'retrieve the data
                'based on anticipated/actual report setup properties
                Dim blnBookingStartsOnly As Boolean
                Dim intDisplayAmount As Integer
                Dim blnIncludeInactiveRooms As Boolean
                Dim intGroupID As Integer
                Dim blnShowZeroAmount As Boolean

                If Me.Form IsNot Nothing Then
                    'report is being compiled by user
                    'get properties from the form control values
                    blnBookingStartsOnly = Me.Form.BookingStartsOnly
                    ' SelectedValue is the ID column bound in SetDisplayAmount, so it carries
                    ' the DisplayAmount values 1 to 3.
                    intDisplayAmount = CType(CType(Me.Form, frmReportSetupSales).cboDisplayAmount.SelectedValue, Integer)
                    blnIncludeInactiveRooms = Me.Form.IncludeInactiveRooms
                    intGroupID = CType(Me.Form, frmReportSetupSales).GroupID
                    blnShowZeroAmount = CType(Me.Form, frmReportSetupSales).chkShowZeroAmounts.Checked
                Else
                    'report is run from existing saved report 
                    'get properties from stored report settings
                    blnBookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                    intDisplayAmount = CInt(Me.GetSetting("DisplayAmount", 1))
                    blnIncludeInactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
                    intGroupID = CInt(Me.GetSetting("GroupID", 0))
                    blnShowZeroAmount = CBool(Me.GetSetting("ShowZeroAmount", False))
                End If

                .Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
                .Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
                .Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms
                .Add("@GroupID", SqlDbType.Int).Value = intGroupID

                'retrieve the data
                Dim strReportProcedure As String = String.Empty
                ' Any other format ID leaves the procedure name empty.
                Select Case CType(intFormatID, SalesbyGroup.SalesbyGroupFormat)
                    Case SalesbyGroupFormat.ByBookingDate
                        strReportProcedure = "tellera_RPT_SalesbyGroup"
                    Case SalesbyGroupFormat.ByDateAdded
                        strReportProcedure = "tellera_RPT_SalesbyGroup_DateAdded"
                End Select

                ' A supplied temporary connection skips choosing a reporting database.
                If Me.TempConnection Is Nothing Then SetReportingDatabase(Me.ReportType)

                ' Only the reporting database call gets the five XML filter lists. The main
                ' database call passes no building, status, event type, group type or category
                ' filter parameters.
                If ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then

                    'get data from TELLERA database (passing the group level constraints)
                    If Me.TempConnection Is Nothing Then
                        dvData = da.Retrieve(strReportProcedure, "CurrencyDescription, GroupTypeDescription, GroupName", sp)
                    Else
                        dvData = da.Retrieve(Me.TempConnection, strReportProcedure, "CurrencyDescription, GroupTypeDescription, GroupName", sp)
                    End If

                Else

                    'get data from reporting database
                    'add constraint filter parameters and build the XML (ID node) strings
                    .Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Building])
                    .Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Status)
                    .Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.EventType)
                    .Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.GroupType)
                    .Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Category)

                    dvData = da.Retrieve(ReportingDatabaseConnection, strReportProcedure, "CurrencyDescription, GroupTypeDescription, GroupName", sp)

                End If


                'set the analysis settings on the base class
                Me.AnalysisSettings.Parameters = sp
                Me.AnalysisSettings.StoredProcedure = strReportProcedure

                If blnShowZeroAmount = False Then
                    ' Only exact zeros are hidden. A row with Amount -25 still shows.
                    dvData.RowFilter = "Amount <> 0"
                End If

            End With

            da.Dispose()
            da = Nothing
            sp = Nothing

            Return dvData

        Catch ex As Exception
            ErrorHandler(ex)
            ' Any error is passed to ErrorHandler and Nothing is returned.
            Return Nothing
        Finally
            If da IsNot Nothing Then da.Dispose()
        End Try

    End Function

#End Region

End Class
