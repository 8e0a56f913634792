' Builds a report with one detail section per parent record, showing that record's met and unmet
' preferences in two subreports. Preferences must be set before the report starts, because
' ReportStart copies that view's table and sort into a second view. FetchData records the current
' row's ID. Detail_Format then filters the original view to addressed rows and the copy to the
' rest, so the two subreports can hold different filters at once.
#Region "Imports Directives"
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
#End Region

Public Class rptUnaddressedPreferencesByUnit
#Region "Declarations"
	Private strReportName As String = "Unmet Preferences"
	Private intParentID As Integer
	Private dvwPreferences As System.Data.DataView
	''' <summary>
	''' Holds its own copy of the table so its RowFilter never changes the view bound to the met
	''' subreport.
	''' </summary>
	Private dvwPreferencesCopy As System.Data.DataView

#End Region

#Region "Properties"
	Public WriteOnly Property ReportComment() As String
		Set(ByVal Value As String)
			txtReportComment.Value = Value
		End Set
	End Property

	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property

	Public WriteOnly Property Term() As String
		Set(ByVal Value As String)
			lblTerm.Text = Value
		End Set
	End Property

	Public WriteOnly Property Preferences() As System.Data.DataView
		Set(ByVal Value As System.Data.DataView)
			dvwPreferences = Value
		End Set
	End Property
#End Region

#Region "Event Handlers"
	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = GetReportFooterDate()
		Catch exc As Exception
			ErrorHandler(exc)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try
			' Joins the page number and page count text boxes into one label, for example "Page 2
			' of 5".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
		Catch exc As Exception
			ErrorHandler(exc)
		End Try
	End Sub

	Private Sub rptUnaddressedPreferencesByUnit_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
		' Kept for Detail_Format, which matches this value against ParentID.
		intParentID = CType(Fields("ID").Value, Integer)
	End Sub

	Private Sub rptUnaddressedPreferencesByUnit_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Try
			lblCompanyName.Text = TELLERASettings.CompanyName
			lblTELLERA.Text = DataAccessComponent.TELLERAProduct
			txtStartTime.OutputFormat = TELLERAUser.FormatTime
			txtEndTime.OutputFormat = TELLERAUser.FormatTime
			dvwPreferencesCopy = New System.Data.DataView
			' Because the table is copied here, rows added to the original table later never
			' appear in the unmet subreport.
			dvwPreferencesCopy.Table = dvwPreferences.Table.Copy
			dvwPreferencesCopy.Sort = dvwPreferences.Sort
		Catch exc As Exception
			ErrorHandler(exc)
		End Try
	End Sub

	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		Try
			dvwPreferences.RowFilter = "ParentID = " & CStr(intParentID) & " AND Unaddressed = 0"
			' With no addressed rows, the met block is hidden and the unmet block moves up into
			' its place. Otherwise the unmet block is put back at the fixed offset 0.6875.
			If dvwPreferences.Count = 0 Then
				lblMetPreferences.Visible = False
				subMetPreferences.Visible = False
				lblUnmetPreferences.Top = lblMetPreferences.Top
				subUnmetPreferences.Top = subMetPreferences.Top
			Else
				Dim rptMet As New rptUnaddressedPreferences_Detail
				subMetPreferences.Report = rptMet
				subMetPreferences.Report.DataSource = dvwPreferences
				lblMetPreferences.Visible = True
				subMetPreferences.Visible = True
				lblUnmetPreferences.Top = 0.6875!
				subUnmetPreferences.Top = 0.6875!
			End If
			' Any non-zero Unaddressed value counts as unmet.
			dvwPreferencesCopy.RowFilter = "ParentID = " & CStr(intParentID) & " AND Unaddressed <> 0"
			Dim rptUnmet As New rptUnaddressedPreferences_Detail
			subUnmetPreferences.Report = rptUnmet
			subUnmetPreferences.Report.DataSource = dvwPreferencesCopy
			subUnmetPreferences.Visible = True
		Catch exc As Exception
			ErrorHandler(exc)
		End Try
	End Sub

#End Region
End Class
