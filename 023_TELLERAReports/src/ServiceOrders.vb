' Builds the service order form report: the constructor sets the title, report type and the
' building, status and category filters, and GetReport produces the finished rptServiceOrderForm.
' GetReport first calls ServiceOrderFormData, which runs the main stored procedure and its UDF,
' notes, comments and activities companions through one DataAccessComponent and keeps the views in
' fields. GetReport then hands those views to the report, together with the highlight, pricing and
' footer options. Options come from the frmReportSetupDaily that ShowForm opens, or from saved
' settings when no form exists. Each retrieval uses a temporary connection if one was passed in,
' otherwise the reporting database connection, otherwise the default connection.
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' The main data and the sub-report views are kept in fields. ServiceOrderFormData fills them,
''' and GetReport hands them to the report.
''' </summary>
Public Class ServiceOrders
    Inherits ReportSetup

    ''' <summary>
    ''' Set only inside the Select Case of ServiceOrderFormData, so it keeps the previous run's view
    ''' whenever neither format case matches.
    ''' </summary>
    Private dvwMainData As DataView
    ''' <summary>
    ''' Fetched only when a notes category is configured, so it can be Nothing or hold an earlier
    ''' run's rows.
    ''' </summary>
    Private dvwNotes As DataView
    Private dvwComments As DataView
    ''' <summary>
    ''' Fetched only when activities are included by the settings; otherwise it keeps whatever an
    ''' earlier run left.
    ''' </summary>
    Private dvwActivities As DataView
    Private dvwUDFs As DataView

    ''' <summary>
    ''' Gives the same result as calling the other constructor with setup ID 0 and no temporary
    ''' connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' Any exception goes to ErrorHandler instead of the caller, so the object is still created
    ''' even if GetData or a setter fails partway through.
    ''' </summary>
    Public Sub New(Optional ByVal intReportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
        Try
            Me.ReportSetupID = intReportSetupID
            ' When this is not Nothing, every retrieval in ServiceOrderFormData uses it, and
            ' SetReportingDatabase is skipped.
            Me.TempConnection = connection
            Me.ReportType = TELLERA.Common.Constants.ReportType.[ServiceOrderForms]
            Me.Title = "Service Orders"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseCategories = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True
            Me.ShowCategoryRSO = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryRES = True
            Me.GetData()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing if data retrieval, a cast or any report property assignment throws, because
    ''' ErrorHandler swallows the exception.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim rpt As ActiveReport = Nothing
            rpt = New rptServiceOrderForm
            ' Must run before DataSource is set, because it fills dvwMainData. A failure is
            ' passed on to the handler below, and no report is returned.
            ServiceOrderFormData(Me.FormatID)
            rpt.DataSource = dvwMainData

            Dim intHighlightDays As Integer
            Dim bitShowPrice As Boolean
            Dim intFooterMessageID As Integer

            ' Me.Form exists only after ShowForm. Without it the saved settings are used, with
            ' defaults of 0 highlight days, no prices and footer message 0.
            If Me.Form IsNot Nothing Then
                intHighlightDays = CType(Me.Form, frmReportSetupDaily).HighlightDays
                ' CInt(True) is -1 and CInt(False) is 0, so the CBool round trip yields the
                ' checkbox state unchanged.
                bitShowPrice = CBool(CInt(CType(Me.Form, frmReportSetupDaily).chkShowPrice.Checked))
                ' If no footer message is selected and SelectedValue is Nothing, CInt yields 0,
                ' which matches the saved-setting default.
                intFooterMessageID = CInt(CType(Me.Form, frmReportSetupDaily).cboFooterMessage.SelectedValue)
            Else
                intHighlightDays = CInt(Me.GetSetting("HighlightDays", 0))
                bitShowPrice = CBool(Me.GetSetting("ShowPrice", False))
                intFooterMessageID = CInt(Me.GetSetting("FooterMessageID", 0))
            End If

            CType(rpt, rptServiceOrderForm).TempConnection = Me.TempConnection
            ' Comments and UDFs are passed without a condition because ServiceOrderFormData
            ' fetches them on every run.
            CType(rpt, rptServiceOrderForm).SubReportData_Comments = dvwComments
            CType(rpt, rptServiceOrderForm).HighlightDays = intHighlightDays
            ' DisplayPricing receives -1 when prices are shown and 0 when they are not.
            CType(rpt, rptServiceOrderForm).DisplayPricing = CInt(bitShowPrice)
            CType(rpt, rptServiceOrderForm).SubReportData_UDFs = dvwUDFs
            CType(rpt, rptServiceOrderForm).FooterMessageID = intFooterMessageID

            ' These conditions must match the ones in ServiceOrderFormData. Otherwise a view
            ' that was never fetched, or one left over from an earlier run, would reach the
            ' report.
            If Variables.TELLERASettings.ServiceOrderFormsIncludeActivities Then
                CType(rpt, rptServiceOrderForm).SubReportData_Activities = dvwActivities
            End If

            If Variables.TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                CType(rpt, rptServiceOrderForm).SubReportData_Notes = dvwNotes
            End If

            Return rpt
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' IDs 1 and 2 must equal the ServiceOrderFormFormat values, because FormatID is cast to
    ''' that enum.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            ' The two formats differ only in the sort order of the main data.
            Me.AddFormat(dt, "By Category, By Date, By Service Time", ServiceOrderFormFormat.Standard)
            Me.AddFormat(dt, "By Date, By Service Time", ServiceOrderFormFormat.DateTime)
            ' The ID of the chosen row becomes FormatID, which GetReport passes to
            ' ServiceOrderFormData to pick the sort order.
            Me.Formats = New DataView(dt)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            ' Storing the form in Me.Form makes GetReport and ServiceOrderFormData read its
            ' controls instead of saved settings from then on; MdiParent places it inside frmBase.
            Me.Form = New frmReportSetupDaily(Me)
            Me.Form.MdiParent = frmBase
            ' Turns on the form options that GetReport and ServiceOrderFormData read back
            ' through frmReportSetupDaily.
            CType(Me.Form, frmReportSetupDaily).EnableHighlight = True
            CType(Me.Form, frmReportSetupDaily).EnablePricing = True
            CType(Me.Form, frmReportSetupDaily).EnableFooterMessage = True
            CType(Me.Form, frmReportSetupDaily).EnableShowItemNotes = True
            CType(Me.Form, frmReportSetupDaily).EnableShowItemSpecialInstructions = True
            CType(Me.Form, frmReportSetupDaily).UseReportComment = False
            Me.Form.Show()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Catch, so a failed retrieval passes to GetReport's handler after the Finally block
    ''' has disposed the component.
    ''' </summary>
    Private Sub ServiceOrderFormData(ByVal intFormatID As Integer)
        Dim dac As DataAccessComponent = Nothing
        Try
            ' One component serves every retrieval below. PersistConnection is set back to
            ' False before disposal.
            dac = New DataAccessComponent(True)
            ' The collection belongs to dac and is reused by every Retrieve below. Each later Add
            ' therefore reaches all retrievals that follow it.
            Dim params As SqlParameterCollection = dac.ParameterCollection()

            ' The date range comes from the setup's StartDate and EndDate and is sent the same way
            ' to every procedure.
            params.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            params.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            params.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()

            Dim bitBookingStartsOnly As Boolean
            Dim intHighlightDays As Integer
            Dim bitShowItemNotes, bitShowItemSpecialInstructions As Boolean

            If Me.Form IsNot Nothing Then
                bitBookingStartsOnly = Me.Form.BookingStartsOnly
                intHighlightDays = CType(Me.Form, frmReportSetupDaily).HighlightDays
                bitShowItemNotes = CType(Me.Form, frmReportSetupDaily).chkShowItemNotes.Checked
                bitShowItemSpecialInstructions = CType(Me.Form, frmReportSetupDaily).chkShowItemSpecialInstructions.Checked
            Else
                ' Without a form, booking starts only comes from the saved settings, defaulting to True.
                bitBookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                intHighlightDays = CInt(Me.GetSetting("HighlightDays", 0))
                bitShowItemNotes = CBool(Me.GetSetting("ShowItemNotes", False))
                bitShowItemSpecialInstructions = CBool(Me.GetSetting("ShowItemSpecialInstructions", False))
            End If

            params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bitBookingStartsOnly
            params.Add("@HighlightDays", SqlDbType.Int).Value = intHighlightDays
            params.Add("@PrintItemNotes", SqlDbType.Bit).Value = bitShowItemNotes
            params.Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = bitShowItemSpecialInstructions

            ' Runs only without a temporary connection and before the ReportingDatabaseConnection
            ' checks below, which decide which connection each retrieval uses.
            If Me.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(Me.ReportType)
            End If

            ' A format ID other than 1 or 2 leaves dvwMainData as it was.
            Select Case CType(intFormatID, ServiceOrderFormFormat)
                Case ServiceOrderFormFormat.Standard
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            ' Standard sorts by category, date, service start time, group, SOID
                            ' and SeqNo, so rows group under their category first.
                            dvwMainData = dac.Retrieve("tellera_RPT_ServiceOrderForm", "CategoryDescription, BookingDate, SOStartTime, GroupName, SOID, SeqNo", params)
                        Else
                            dvwMainData = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm", "CategoryDescription, BookingDate, SOStartTime, GroupName, SOID, SeqNo", params)
                        End If
                    Else
                        ' These list parameters stay in params. The UDF, notes, comments and
                        ' activities retrievals on the reporting connection below receive them
                        ' as well.
                        params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Building)
                        params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Status)
                        params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Category)
                        dvwMainData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm", "CategoryDescription, BookingDate, SOStartTime, GroupName, SOID, SeqNo", params)
                    End If
                Case ServiceOrderFormFormat.DateTime
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            ' DateTime puts date and start time ahead of category and leaves out
                            ' GroupName, so orders interleave across categories within a day.
                            dvwMainData = dac.Retrieve("tellera_RPT_ServiceOrderForm", "BookingDate, SOStartTime, CategoryDescription, SOID, SeqNo", params)
                        Else
                            dvwMainData = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm", "BookingDate, SOStartTime, CategoryDescription, SOID, SeqNo", params)
                        End If
                    Else
                        params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Building)
                        params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Status)
                        params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Category)
                        dvwMainData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm", "BookingDate, SOStartTime, CategoryDescription, SOID, SeqNo", params)
                    End If
            End Select

            ' UDFs and comments are always fetched. Notes are fetched only when a notes
            ' category is configured, and activities only when that setting is on.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dvwUDFs = dac.Retrieve("tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", params)
                Else
                    dvwUDFs = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", params)
                End If
            Else
                dvwUDFs = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", params)
            End If

            If Variables.TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                    If Me.TempConnection Is Nothing Then
                        dvwNotes = dac.Retrieve("tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", params)
                    Else
                        dvwNotes = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", params)
                    End If
                Else
                    dvwNotes = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", params)
                End If
            End If

            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dvwComments = dac.Retrieve("tellera_RPT_ServiceOrderForm_Comments", "SOID, ID", params)
                Else
                    dvwComments = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_Comments", "SOID, ID", params)
                End If
            Else
                dvwComments = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_Comments", "SOID, ID", params)
            End If

            ' Uses the same setting test as GetReport, so an activities view is handed to the
            ' report only on runs that fetched one.
            If Variables.TELLERASettings.ServiceOrderFormsIncludeActivities Then
                If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                    If Me.TempConnection Is Nothing Then
                        dvwActivities = dac.Retrieve("tellera_RPT_ServiceOrderForm_Activities", "SOID, CategoryDescription, TimeStart", params)
                    Else
                        dvwActivities = dac.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_Activities", "SOID, CategoryDescription, TimeStart", params)
                    End If
                Else
                    dvwActivities = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_Activities", "SOID, CategoryDescription, TimeStart", params)
                End If
            End If

            ' PersistConnection is reset before Dispose, as in Finally. Setting dac to Nothing
            ' afterwards keeps Finally from disposing it a second time.
            DataAccessComponent.PersistConnection = False
            dac.Dispose()
            dac = Nothing
            params = Nothing
        Finally
            ' dac is still set here only if an exception was thrown after the component was
            ' created, so the reset and disposal still happen before the exception leaves this
            ' method.
            If dac IsNot Nothing Then
                DataAccessComponent.PersistConnection = False
                dac.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The values equal the IDs added in SetFormats. Casting any other FormatID gives a value that
    ''' matches neither case in ServiceOrderFormData.
    ''' </summary>
    Public Enum ServiceOrderFormFormat As Integer
        Standard = 1
        DateTime = 2
    End Enum

End Class
