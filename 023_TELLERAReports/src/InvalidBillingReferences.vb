''' <summary>
''' Produces a report of invalid billing references, sorted by group and event name. The constructor
''' sets the report type, the title and the building, category and status filters with their visible
''' options, then calls GetData. ShowForm opens a plain frmReportSetupNoOptions and stores it in the
''' shared Form property. GetReport then uses LoadReportData to run
''' tellera_RPT_InvalidBillingReferences with the form's dates and booking-start flag, and sets the
''' rows and a period comment on an rptInvalidBillingReferences. The rows are not kept on the
''' object; each GetReport call queries again.
''' </summary>
Public Class InvalidBillingReferences
	Inherits Common.BaseObjects.ReportSetup

#Region "Public Constructor"
	Public Sub New()
		Try
            ReportType = Common.Constants.ReportType.[InvalidBillingReferences]
            ' The title uses the plural billing-reference term from the global settings.
            Title = "Invalid " & Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural
			UseBuildings = True
			UseCategories = True
			UseStatuses = True
			ShowCategoryCAT = True
			ShowCategoryRES = True
			ShowCategoryRSO = True
			ShowCategoryROM = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowStatusWait = True

			' GetData is called after every flag above is set. Exceptions go to ErrorHandler and
			' the object is still constructed.
			GetData()
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
#End Region

#Region "Private Methods"

	Private Function BuildReportComment(ByVal strDateType As String) As String
		' Both dates are formatted with the user's short date format before they are compared.
		' Equal text, as with a same-day range at different hours, gives one date; unequal text
		' gives "start thru end".
		Dim strReportComment As String

		' Indicate the Reporting Period
		If Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
            strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If
		' In VB, a Nothing string compares equal to String.Empty, so a missing date type is
		' skipped like an empty one.
		If strDateType <> String.Empty Then
			strReportComment = strReportComment & " " & strDateType
		End If

		' Add Report Comment if entered
		If CType(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
			' A non-empty form comment is appended after a blank line. Form must be the
			' frmReportSetupNoOptions from ShowForm for this cast to succeed.
			strReportComment = strReportComment & ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupNoOptions).ReportComment
		End If

		Return strReportComment

	End Function

#End Region

#Region "Public Methods"
	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' Only Standard produces a report; any other FormatID returns Nothing.
            Select Case CType(MyBase.FormatID, InvalidBillingReferencesFormats)
                Case InvalidBillingReferencesFormats.Standard
					rptReport = New rptInvalidBillingReferences()
                    ' If the query fails, LoadReportData returns Nothing and the report gets no
                    ' data source.
                    rptReport.DataSource = LoadReportData(InvalidBillingReferencesFormats.Standard)
                    CType(rptReport, rptInvalidBillingReferences).ReportComment = BuildReportComment("")

            End Select

            Return rptReport
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

	Protected Overrides Sub SetFormats()
		Try
			' The format list holds one row: Description "Standard" and Int32 ID 1.
			Dim dtbFormats As New DataTable("Data")

			dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
			dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(dtbFormats, "Standard", InvalidBillingReferencesFormats.Standard)

			Formats = New DataView(dtbFormats)
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As Form)
		Try
			' The form is stored in the base Form property; LoadReportData and BuildReportComment
			' both read it, so this must precede GetReport.
			Form = New frmReportSetupNoOptions(Me)
			Form.MdiParent = frmBase
			Form.Show()
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim cmdDataAccess As Common.DataAccessComponent = Nothing
        Try
            cmdDataAccess = New Common.DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = cmdDataAccess.ParameterCollection
            Dim strSort As String
            ' The view is local, so nothing of the result stays on the object after the call.
            Dim dvwData As DataView = Nothing

            ' These five parameters are always added; the XML filter lists below are added only
            ' when a reporting connection exists.
            prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' Runs before the connection check, so the check sees the connection state as this
            ' call leaves it.
            Functions.SetReportingDatabase(ReportType)

            ' Retrieval sits inside this case, so an unknown format skips the query and returns
            ' Nothing.
            Select Case CType(intFormatID, InvalidBillingReferencesFormats)
                Case InvalidBillingReferencesFormats.Standard
                    strSort = "GroupName, EventName"

                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        dvwData = cmdDataAccess.Retrieve("tellera_RPT_InvalidBillingReferences", strSort, prmParameters)
                    Else
                        ' These filters send the building, status and category selections as XML.
                        prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                        prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                        prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Category)
                        dvwData = cmdDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_InvalidBillingReferences", strSort, prmParameters)
                    End If
            End Select

            ' Clearing the reference after disposal keeps the Finally block from disposing it
            ' again; on an exception, Finally does the disposal.
            cmdDataAccess.Dispose()
            cmdDataAccess = Nothing
            prmParameters = Nothing

            Return dvwData
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cmdDataAccess IsNot Nothing Then cmdDataAccess.Dispose()
        End Try

    End Function

#End Region

#Region "Public Enumerations"
	''' <summary>
	''' The value 1 is the ID stored in the format table and the value FormatID is cast to.
	''' </summary>
	Enum InvalidBillingReferencesFormats
		Standard = 1
	End Enum
#End Region

End Class
