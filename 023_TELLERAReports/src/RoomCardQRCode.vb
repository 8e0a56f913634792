' Prints room cards carrying QR codes, with one data row per card copy. The constructor registers
' the Standard format and the building, room type and floor filters, then loads setup data.
' ShowForm opens a daily setup window with logo, sequence-sort and combo-component options and no
' dates. GetReport reads the logo choices from that window and binds the report to
' RoomCardQRCodeData, which also reads the window. Every step after the constructor therefore
' depends on ShowForm having set Form.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class RoomCardQRCode
	Inherits ReportSetup

	Public Enum RoomCardQRCodeFormat
		Standard = 1		   'Default
	End Enum

	''' <summary>
	''' Chains to the parameterized constructor with setup ID 0.
	''' </summary>
	Public Sub New()
		Me.New(0)
	End Sub
	
	Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
		Try
			Me.ReportSetupID = reportSetupID
			Me.SetFormats()
			Me.ReportType = ReportType.RoomCardQRCode
			Title = Variables.TELLERASettings.RoomTitleSingular & " Card - QR Code"
			UseBuildings = True
			UseRoomTypes = True
			UseFloors = True
			GetData()
			
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

#Region "Public Procedures"

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing
			
			' Without a setup window there are no options to read, so no data is queried and
			' Nothing is returned.
			If Not Me.Form Is Nothing Then
				Dim showLogo As Boolean = CType(Me.Form, frmReportSetupDaily).chkPrintLogo.Checked
				Dim alignRight As Boolean = CType(Me.Form, frmReportSetupDaily).rdoLogoRight.Checked
				Dim departmentID As Integer = Variables.TELLERAUser.DepartmentID

				rptTemp = New rptRoomCardQRCode
				rptTemp.DataSource = RoomCardQRCodeData(Me.FormatID)
				CType(rptTemp, rptRoomCardQRCode).DepartmentID = departmentID
				CType(rptTemp, rptRoomCardQRCode).DisplayLogo = showLogo
				CType(rptTemp, rptRoomCardQRCode).LogoAlignRight = alignRight
			End If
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
			
			' The literal 1 equals RoomCardQRCodeFormat.Standard.
			AddFormat(dtTemp, "Standard", 1)
			
			Formats = New DataView(dtTemp)
			
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupDaily(Me)
			Form.MdiParent = frmBase

			CType(Form, frmReportSetupDaily).UseReportComment = True
			CType(Form, frmReportSetupDaily).EnablePrintLogo = True
			CType(Form, frmReportSetupDaily).EnablePrintRoomCardsByBookSequence = True
			CType(Form, frmReportSetupDaily).EnablePrintComboRoomComponents = True

			CType(Form, frmReportSetupDaily).ShowFormat = False
			' The query below sends no date parameters, and the date and include-all fields are
			' hidden here.
			CType(Form, frmReportSetupDaily).UseStartDate = False
			CType(Form, frmReportSetupDaily).UseEndDate = False
			CType(Form, frmReportSetupDaily).UseIncludeAllData = False
			CType(Form, frmReportSetupDaily).ShowSpecificTimes = False
			CType(Form, frmReportSetupDaily).Show()

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub


	''' <summary>
	''' Reads its options straight from the setup window, so it is only usable after ShowForm.
	''' There is no Catch here, so errors surface in GetReport's handler, which returns Nothing.
	''' </summary>
	Private Function RoomCardQRCodeData(ByVal intFormatID As Integer) As DataView
		' Declare objects.
		Dim objDataAccess As New DataAccessComponent
		Dim prmCollection As SqlParameterCollection = objDataAccess.ParameterCollection
		Dim strSort As String
		Dim dv As DataView = Nothing
		Try

			prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
			prmCollection.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()

			Dim printComboComponents As Boolean = CType(Me.Form, frmReportSetupDaily).chkPrintComboRoomComponents.Checked
			Dim sortBySequence As Boolean = CType(Me.Form, frmReportSetupDaily).chkSortRoomCardsByBookSequence.Checked

			prmCollection.Add("@PrintComboComponents", SqlDbType.Bit).Value = printComboComponents
			' With sequence sorting on, BookSequence leads the sort. Otherwise cards are grouped
			' by building, then by room.
			If sortBySequence Then
				strSort = "BookSequence, BuildingDescription, RoomDescription, RoomCards"
			Else
				strSort = "BuildingDescription, RoomDescription, RoomCards"
			End If

			prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Building)
			prmCollection.Add("@RoomTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.RoomType)
			prmCollection.Add("@FloorList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Floor)

			' This always uses the default connection and always sends the three filter lists.
			' There is no check for a separate reporting connection.
			dv = objDataAccess.Retrieve("tellera_RPT_RoomCardQRCode", strSort, prmCollection)

			' Expands each room to one row per card. A row whose RoomCards is n gets n - 1 copies
			' imported into the underlying table. For example, RoomCards = 3 yields the original
			' plus two copies, while 0 or 1 adds none.
			For Each drv As DataRowView In dv
				Dim row As DataRow = drv.Row
				Dim copies As Integer = CInt(drv("RoomCards"))
				If copies > 1 Then
					For i As Integer = 1 To copies - 1
						dv.Table.ImportRow(row)
					Next
				End If
			Next

		Finally
			' Disposal sits in Finally, so the component is released whether the query succeeds or
			' throws.
			objDataAccess.Dispose()
			objDataAccess = Nothing
			prmCollection = Nothing
		End Try

		Return dv
	End Function

#End Region

End Class
