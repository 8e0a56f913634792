' Builds the single-format Cancellation Summary. The constructor sets which building, status and
' category filters the setup window offers and loads setup data, and ShowForm opens that window.
' GetReport binds the report to rows from tellera_RPT_CancellationSummary, with a header comment
' made from the date range and the user's comment. Both the comment and the query read the window
' held in Form, so ShowForm has to be called before GetReport.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient

Public Class CancellationSummary
	Inherits ReportSetup
	Public Enum ReportFormats
		Standard = 1			'Default
	End Enum

#Region "Constructors"

	Public Sub New()
		Try
			Me.ReportType = ReportType.CancellationSummary
			Title = "Cancellation Summary"
			UseBuildings = True
			UseStatuses = True
			UseCategories = True
			ShowStatusCanceled = True
			ShowCategoryCAT = True
			ShowCategoryRES = True
			ShowCategoryROM = True
			ShowCategoryRSO = True
			GetData()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " Public Class Procedures "
	''' <summary>
	''' The dates are compared in the user's short date format, so a range that starts and ends on
	''' the same day shows one date. The user's comment is added after a blank line. VB string
	''' comparison treats Nothing as equal to String.Empty, so a Nothing date type or a Nothing
	''' comment adds nothing.
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strComment As String
		
		'  Build comment from defaults
		If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
		End If
		
		If strDateType <> String.Empty Then
			strComment &= " " & strDateType
		End If
		
		'  Add user report comment
		If CType(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then strComment &= (ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupNoOptions).ReportComment)
		
		Return strComment
	End Function

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing
			Select Case CType(Me.FormatID, ReportFormats)
				Case ReportFormats.Standard
					rptTemp = New rptCancellationSummary
					rptTemp.DataSource = LoadReportData(ReportFormats.Standard)
					' An empty date type means no label follows the period, so the text is just
					' "Reporting Period: " with the start date, or the start date " thru " the end
					' date.
					CType(rptTemp, rptCancellationSummary).ReportComment = BuildReportComment("")
			End Select
			
			Return rptTemp
			
		Catch ex As Exception
			Functions.ErrorHandler(ex)
			Return Nothing
		End Try
	End Function

	Protected Overrides Sub SetFormats()
		Try
			Dim dtTemp As New DataTable("Data")
			dtTemp.Columns.Add("Description", Type.GetType("System.String"))
			dtTemp.Columns.Add("ID", Type.GetType("System.Int32"))
			
			AddFormat(dtTemp, "Standard", ReportFormats.Standard)
			
			Formats = New DataView(dtTemp)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupNoOptions(Me)
			Form.MdiParent = frmBase
			CType(Form, frmReportSetupNoOptions).Show()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Dim objDataAccess As DataAccessComponent = Nothing
		Try
			' Declare objects.
			objDataAccess = New DataAccessComponent
			Dim prmCollection As SqlParameterCollection = objDataAccess.ParameterCollection
			Dim dv As DataView = Nothing
			
			prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			prmCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			prmCollection.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

			Functions.SetReportingDatabase(ReportType)
			
			' Only Standard runs a query. Any other format ID skips the Select, so Nothing is
			' returned as the data source.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.Standard
					' Rows are sorted by currency first, then first booking, group and event, on
					' either connection. Only the reporting connection receives the three XML
					' filter lists.
					If ReportingDatabaseConnection Is Nothing Then
						dv = objDataAccess.Retrieve("tellera_RPT_CancellationSummary", "CurrencyDescription, FirstBooking, GroupName, EventName", prmCollection)
					Else
						prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
						prmCollection.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
						prmCollection.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Category)
						dv = objDataAccess.Retrieve(ReportingDatabaseConnection, "tellera_RPT_CancellationSummary", "CurrencyDescription, FirstBooking, GroupName, EventName", prmCollection)
					End If

			End Select
			' Disposed and cleared here, so the Finally block disposes only when an exception
			' interrupted the query.
			objDataAccess.Dispose()
			
			objDataAccess = Nothing
			prmCollection = Nothing
			
			Return dv
			
		Catch ex As Exception
			Functions.ErrorHandler(ex)
			Return Nothing
		Finally
			If objDataAccess IsNot Nothing Then objDataAccess.Dispose()
		End Try
	End Function

#End Region

End Class
