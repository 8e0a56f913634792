' Sets up the Reservation Summary report, which has one format, Standard. The constructor turns on
' the building, status and event type filters and four status choices, then calls GetData.
' ShowForm opens a setup form with no options as an MDI child. GetReport calls LoadReportData,
' which runs tellera_RPT_ReservationSummary and stores two sorted DataViews in shared fields; it
' then binds them to rptReservationSummary with a comment from BuildReportComment. Both steps read
' MyBase.Form, so ShowForm must have set it before GetReport runs.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants
Imports DataDynamics.ActiveReports
Imports TELLERA.Common

''' <summary>
''' Reservation Summary Report Setup Class
''' </summary>
Public Class ReservationSummary
	Inherits ReportSetup

	''' <summary>
	''' Report Formats for Reservation Summary 
	''' </summary>
	Public Enum ReportFormats
		Standard = 1
	End Enum

	''' <summary>
	''' Set by LoadReportData from the first result table, sorted by FirstBooking, GroupName,
	''' ReservationID; reset to Nothing when loading fails.
	''' </summary>
	Private dvwReportData As DataView
	''' <summary>
	''' Set by LoadReportData from the second result table, sorted by Sequence, Field; GetReport
	''' hands it to the report's UDFs property.
	''' </summary>
	Private dvwUDFs As DataView

#Region "Constructors"
	''' <summary>
	''' Reservation Summary Report construction
	''' </summary>
	Public Sub New()

		Try
			MyBase.ReportType = Constants.ReportType.ReservationSummary
			MyBase.Title = "Reservation Summary"
			MyBase.UseBuildings = True
			MyBase.UseStatuses = True

               ' Set the event type filters
               MyBase.UseEventTypes = True

               ' Set the available status filters
               MyBase.ShowStatusBookedSpace = True
			MyBase.ShowStatusInfoOnly = True
			MyBase.ShowStatusWait = True
			MyBase.ShowStatusCanceled = True

			MyBase.GetData()

		Catch ex As Exception
			' Any exception, including one from GetData, is passed to ErrorHandler, and the object
			' is still constructed.
			ErrorHandler(ex)
		End Try

	End Sub
#End Region

#Region "Methods"
	''' <summary>
	''' Build Report Comment
	''' </summary>
	Private Function BuildReportComment(strDateType As String) As String

		Dim strReportComment As String

		' The dates are compared as short-date strings, so a start and end on the same day give
		' "Reporting Period: <date>" instead of "<start> thru <end>".
		If Format(MyBase.StartDate, TELLERAUser.FormatDateShort) = Format(MyBase.EndDate, TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format(MyBase.StartDate, TELLERAUser.FormatDateShort)
		Else
			strReportComment = "Reporting Period: " & Format(MyBase.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(MyBase.EndDate, TELLERAUser.FormatDateShort)
		End If

		' GetReport passes String.Empty, so nothing is added on that path.
		If Not strDateType = String.Empty Then strReportComment = strReportComment & " " & strDateType

		If CType(MyBase.Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
			' The two CrLf pairs put a blank line between the period and the user's comment.
			strReportComment = strReportComment & vbCrLf & vbCrLf & CType(MyBase.Form, frmReportSetupNoOptions).ReportComment
		End If

		Return strReportComment

	End Function

	''' <summary>
	''' Get Report
	''' </summary>
	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

		Try

			Dim reportRequested As ActiveReport = Nothing

			' A FormatID that is not a ReportFormats value matches no case, so Nothing is
			' returned.
			Select Case CType(MyBase.FormatID, ReportFormats)

				Case ReportFormats.Standard

					reportRequested = New rptReservationSummary
					LoadReportData(ReportFormats.Standard)
					' LoadReportData sets both views to Nothing on any error, so a failed load
					' returns Nothing here rather than an unbound report.
					If dvwReportData Is Nothing OrElse dvwUDFs Is Nothing Then Return Nothing
					reportRequested.DataSource = dvwReportData
					CType(reportRequested, rptReservationSummary).UDFs = dvwUDFs
					CType(reportRequested, rptReservationSummary).ReportComment = BuildReportComment(String.Empty)

			End Select

			Return reportRequested

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try


	End Function

	''' <summary>
	''' Set Formats
	''' </summary>
	Protected Overrides Sub SetFormats()

		Try

			'Build the data table
			Dim dtbData As DataTable = New DataTable("Data")
			dtbData.Columns.Add("Description", System.Type.GetType("System.String"))
			dtbData.Columns.Add("ID", System.Type.GetType("System.Int32"))

			' The ID stored for this row is 1, the ReportFormats.Standard value that GetReport
			' selects on.
			MyBase.AddFormat(dtbData, "Standard", ReportFormats.Standard)

			MyBase.Formats = New DataView(dtbData)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Show Form
	''' </summary>
	''' <remarks>Without Options</remarks>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

		Try
			'Retrieve the specific form
			MyBase.Form = New frmReportSetupNoOptions(Me)

			'Show the report in a child window
			MyBase.Form.MdiParent = frmBase
			' BuildReportComment casts this form and LoadReportData reads its BookingStartsOnly,
			' so GetReport depends on it existing.
			MyBase.Form.Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Load Report Data
	''' </summary>
	Private Sub LoadReportData(ByVal intFormatID As Integer)

		Dim oDABase As Common.DataAccessComponent = Nothing

		Try

			oDABase = New Common.DataAccessComponent

			Dim prmParameters As SqlClient.SqlParameterCollection = oDABase.ParameterCollection
			prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = MyBase.StartDate
			prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = MyBase.EndDate
			prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
			prmParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = MyBase.Form.BookingStartsOnly

			Dim dstData As DataSet
			' Runs before the branch below, which tests ReportingDatabaseConnection to choose the
			' database.
			SetReportingDatabase(MyBase.ReportType)

			Select Case CType(intFormatID, ReportFormats)

				Case ReportFormats.Standard
					' The main-database call sends only the five common parameters; the reporting
					' connection call also sends the building, status and event type filters as
					' XML.
					If ReportingDatabaseConnection Is Nothing Then

						'TELLERA Database
						dstData = oDABase.RetrieveDataset("tellera_RPT_ReservationSummary", prmParameters)
					Else
						'Reporting Database (BI)


						prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						prmParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])

						'Use ReportingDatabaseConnection 
						'NOTE: Must use an Overload Method and provide the Connection to Use
						dstData = oDABase.RetrieveDataset(ReportingDatabaseConnection, "tellera_RPT_ReservationSummary", prmParameters)

					End If

					'Create the Data View
					dvwReportData = New DataView()
					' Two result sets are expected; if one is missing, the index throws, and the
					' Catch block sets both views to Nothing.
					dvwReportData.Table = dstData.Tables(0)
					dvwReportData.Sort = "FirstBooking, GroupName, ReservationID"

					dvwUDFs = New DataView()
					dvwUDFs.Table = dstData.Tables(1)
					dvwUDFs.Sort = "Sequence, Field"

			End Select

			prmParameters = Nothing

		Catch ex As Exception
			dvwReportData = Nothing
			dvwUDFs = Nothing
			ErrorHandler(ex)
		Finally
			'Dispose of data access object
			If oDABase IsNot Nothing Then
				' The Finally block disposes the data access object whether the load succeeded or
				' failed.
				oDABase.Dispose()
				oDABase = Nothing
			End If
		End Try

	End Sub
#End Region

End Class
