' Builds the Arrivals and Departures report. The constructor sets which filters and status options
' the setup window offers and loads setup data. ShowForm opens a setup window relabelled for
' departure and arrival dates. GetReport creates the report and binds it to rows from the
' tellera_RPT_ArrivalsDepartures stored procedure. GetReport and the data query both read the
' setup window held in Form, so ShowForm has to run first.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient

Public Class ArrivalsDepartures
	Inherits ReportSetup
	
	Public Enum ArrivalsDeparturesFormat
		Standard = 1			'Default
	End Enum

#Region "Constructors"

	Public Sub New()
		Try
			Me.ReportType = ReportType.ArrivalsDepartures
			Title = "Arrivals and Departures"
			UseBuildings = True
			UseStatuses = True
			UseEventTypes = True
			UseGroupTypes = True
			UseRoomTypes = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			GetData()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region "Public Procedures"

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing

			' Only Standard is handled. Any other FormatID leaves rptTemp Nothing, so the
			' DataSource assignment below throws and the handler returns Nothing.
			Select Case CType(FormatID, ArrivalsDeparturesFormat)
				Case ArrivalsDeparturesFormat.Standard
					rptTemp = New rptArrivalsDepartures
					' This pairing matches the labels ShowForm puts on the starting and ending
					' date fields: StartDate feeds DepartureDate and EndDate feeds ArrivalDate.
					CType(rptTemp, rptArrivalsDepartures).DepartureDate = StartDate
					CType(rptTemp, rptArrivalsDepartures).ArrivalDate = EndDate
					CType(rptTemp, rptArrivalsDepartures).ReportComment = Form.ReportComment
			End Select

			' Set Report DataSource
			rptTemp.DataSource = ArrivalsDeparturesData(FormatID)
			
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

			AddFormat(dtTemp, "Standard", ArrivalsDeparturesFormat.Standard)
			
			Formats = New DataView(dtTemp)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupNoOptions(Me)
			Form.MdiParent = frmBase
			Form.lblStartingDate.Text = "Departure Date:"
			Form.lblEndingDate.Text = "Arrival Date:"
			Form.ShowSpecificTimes = False
			CType(Form, frmReportSetupNoOptions).Show()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Function ArrivalsDeparturesData(ByVal intFormatID As Integer) As DataView
		Dim objDataAccess As DataAccessComponent = Nothing
		Try
			' Declare objects.
			objDataAccess = New DataAccessComponent
			Dim prmCollection As SqlParameterCollection = objDataAccess.ParameterCollection
			Dim strSort As String = String.Empty
			Dim dv As DataView

			prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			prmCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			prmCollection.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

			' Called before ReportingDatabaseConnection is tested below. That test chooses the
			' path: the default connection gets no filter lists, while the reporting connection
			' also gets the five XML filter lists.
			Functions.SetReportingDatabase(ReportType)

			strSort = "Building, Floor, RoomDescription, Date, Time"

			If ReportingDatabaseConnection Is Nothing Then
				dv = objDataAccess.Retrieve("tellera_RPT_ArrivalsDepartures", strSort, prmCollection)
			Else
				prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
				prmCollection.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
				prmCollection.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
				prmCollection.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
				prmCollection.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.RoomType)
				dv = objDataAccess.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ArrivalsDepartures", strSort, prmCollection)
			End If

			' Disposed and cleared here so the Finally block, which disposes only while
			' objDataAccess is still set, does not dispose it a second time. If an exception skips
			' this step, the Finally block does the disposal.
			objDataAccess.Dispose()

			objDataAccess = Nothing
			prmCollection = Nothing

			Return dv
		Catch ex As Exception
			Functions.ErrorHandler(ex)
			Return Nothing
		Finally
			If objDataAccess IsNot Nothing Then
				objDataAccess.Dispose()
			End If
		End Try
	End Function

#End Region

End Class
