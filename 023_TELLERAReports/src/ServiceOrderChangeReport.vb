' Builds the service order change report. The constructor sets which filters and statuses apply,
' setFormats offers the by-booking-date and by-change-date layouts, and ShowForm opens the setup
' form. GetReport reads the chosen FormatID, creates the ActiveReports layout with a comment taken
' from the form or from saved settings, and binds it to the view from
' ServiceOrderChangeReportData. That method runs one stored procedure on one of three connections.
' Errors in each member go to ErrorHandler rather than propagating.
#Region " Imports "

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports DataDynamics.ActiveReports

#End Region

Public Class ServiceOrderChangeReport
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region " Enumerators "
    ''' <summary>
    ''' The values 1 and 2 are the format IDs stored by setFormats and read back from FormatID by
    ''' GetReport and ServiceOrderChangeReportData, so renumbering them changes which saved format
    ''' maps to which query.
    ''' </summary>
    Public Enum ChangeLogReportFormat
        ByBookingDate = 1
        ByChangeDate = 2
    End Enum
#End Region

#Region "Constructors"

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a new report object
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        ' Chains to the main constructor with setup ID 0 and no connection, so the report queries
        ' through the reporting or default connection.
        Me.New(0, Nothing)
    End Sub


    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' Create a new report object
    ''' </summary>
    ''' <param name="reportSetupID">ID Setup used to create report</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)

        ' Every setting below is assigned before GetData is called; an exception anywhere is
        ' handed to ErrorHandler, so construction does not throw.
        Try
            Me.ReportSetupID = reportSetupID
            ' A non-Nothing connection here makes ServiceOrderChangeReportData query through it,
            ' skipping both SetReportingDatabase and the XML filter parameters.
            Me.TempConnection = connection

            Me.ReportType = 50 - 225

            Me.Title = "Service Order Change Report"

            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.UseCategories = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusWait = True
            Me.ShowStatusCanceled = True
            Me.ShowCategoryACT = True
            Me.ShowCategoryATT = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryNOT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryROM = True
            Me.ShowCategoryRSO = True

            GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim rHeader As DataDynamics.ActiveReports.ActiveReport = Nothing


            Dim sComment As String
            ' The comment comes from the open setup form, which must be the
            ' frmReportSetupNoOptions that ShowForm creates, or else from the saved ReportComment
            ' setting, defaulting to an empty string.
            If Me.Form IsNot Nothing Then
                sComment = CType(Me.Form, frmReportSetupNoOptions).ReportComment
            Else
                sComment = CStr(GetSetting("ReportComment", String.Empty))
            End If

            ' Both formats share one layout; the format only changes the @ByChangeDate flag in the
            ' query. A FormatID outside the enum leaves rHeader Nothing, so the DataSource
            ' assignment throws and the catch returns Nothing.
            Select Case CType(Me.FormatID, ChangeLogReportFormat)
                Case ChangeLogReportFormat.ByBookingDate, ChangeLogReportFormat.ByChangeDate

                    rHeader = New rptServiceOrderChangeReport
                    CType(rHeader, rptServiceOrderChangeReport).ReportComment = sComment

            End Select

            rHeader.DataSource = ServiceOrderChangeReportData(Me.FormatID)


            Return rHeader
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' Create Formats available for this report
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub setFormats()

        Try

            ' Description and ID columns hold the label shown to the user and the enum value that
            ' later becomes FormatID.
            Dim table As New DataTable("Data")
            table.Columns.Add("Description", Type.GetType("System.String"))
            table.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(table, "By Booking Date", ChangeLogReportFormat.ByBookingDate)
            AddFormat(table, "By Change Date", ChangeLogReportFormat.ByChangeDate)

            Formats = New DataView(table)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            ' GetReport and ServiceOrderChangeReportData read this form back, so it is created as
            ' frmReportSetupNoOptions and shown as an MDI child of frmBase, with specific times
            ' hidden, the comment box enabled and categories optional.
            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Form, frmReportSetupNoOptions).UseReportComment = True
            CType(Form, frmReportSetupNoOptions).CategoriesRequired = False
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#Region "Report Data "
    ''' <summary>
    ''' Retreives the data for the report.
    ''' </summary>
    ''' <returns>DataView of the report data</returns>
    Private Function ServiceOrderChangeReportData(ByVal intFormatID As Integer) As DataView
        Dim objData As DataAccessComponent = Nothing
        Try

            objData = New DataAccessComponent
            Dim objParams As SqlClient.SqlParameterCollection = objData.ParameterCollection
            Dim dv As DataView = Nothing

            objParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            objParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            objParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            objParams.Add("@UserID", SqlDbType.Int).Value = GetUserID()

            Dim bBookingStartsOnly As Boolean
            If Me.Form IsNot Nothing Then
                bBookingStartsOnly = Me.Form.BookingStartsOnly
            Else
                ' With no form to read from, the saved setting decides, defaulting to True.
                bBookingStartsOnly = CBool(GetSetting("BookingStartsOnly", True))
            End If

            objParams.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bBookingStartsOnly

            ' ByBookingDate sends @ByChangeDate as 0 and ByChangeDate sends it as 1; any other
            ' value adds no @ByChangeDate parameter at all.
            Select Case CType(intFormatID, ChangeLogReportFormat)
                Case ChangeLogReportFormat.ByBookingDate
                    objParams.Add("@ByChangeDate", SqlDbType.Bit).Value = False

                Case ChangeLogReportFormat.ByChangeDate
                    objParams.Add("@ByChangeDate", SqlDbType.Bit).Value = True

            End Select

            ' ReportingDatabaseConnection is shared and may be left set by an earlier report, so
            ' a passed-in connection takes the first branch below.
            If Me.TempConnection Is Nothing Then
                SetReportingDatabase(Me.ReportType)
            End If

            'Use normal conneciton
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dv = objData.Retrieve("tellera_RPT_ServiceOrderChangeReport", objParams)
                Else
                    dv = objData.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderChangeReport", objParams)
                End If

            Else 'Use reporting connection
                objParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                objParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                objParams.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
                objParams.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
                objParams.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

                dv = objData.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ServiceOrderChangeReport", objParams)
            End If

            ' The reason field contains both the reason codeid and the string
            ' description of the reason joined with '-'.  Need to split them apart
            ' so that the code values can be set.  Do the change date fields as well.

            LocalList.SetHistoryDateTimeFields(dv)
            ' The filter restricts the view to rows with a Field value while SetHistoryFields runs
            ' on it.
            dv.RowFilter = "Field Is Not Null"
            LocalList.SetHistoryFields(dv, False)

            ' Only want to display history that had a change.
            If dv.Count > 0 Then
                ' Clearing the filter returns every row, including those with a null Field; when
                ' no row matched, the filter stays set and the returned view is empty.
                dv.RowFilter = String.Empty
            End If

            objData.Dispose()
            ' Setting objData to Nothing stops the Finally block from disposing it a second time;
            ' on an exception the Finally disposes it instead.
            objData = Nothing
            objParams = Nothing

            Return dv

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            If objData IsNot Nothing Then
                objData.Dispose()
            End If
        End Try
    End Function

#End Region

End Class
