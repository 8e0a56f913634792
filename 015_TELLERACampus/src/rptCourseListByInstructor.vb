' Builds a printable course list in which each detail row can show the course's user-defined
' fields in a subreport. ReportStart fills the header labels and applies the user's date and time
' formats. For each record, FetchData saves the CourseID in a field that Detail_Format then reads.
' Every handler passes its exceptions to Functions.ErrorHandler instead of letting them propagate.
#Region " Imports statements "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

#End Region

Public Class rptCourseListByInstructor

#Region " Class variables "

  Private strReportName As String = "Course List"
  ''' <summary>
  ''' Holds the CourseID of the record fetched most recently, so it is valid in Detail_Format only
  ''' after FetchData has run for that row.
  ''' </summary>
  Private intCourseID As Integer
  ''' <summary>
  ''' Starts as False, so the UDF subreport stays hidden unless the caller sets ShowUDFs.
  ''' </summary>
  Private blnShowUDFs As Boolean

#End Region

#Region " Public Properties "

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

  Public WriteOnly Property ShowUDFs() As Boolean
    Set(ByVal Value As Boolean)
      blnShowUDFs = Value
    End Set
  End Property

#End Region

#Region " PageFooter Format event "

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

    Try
      lblReportFooterDate.Text = Functions.GetReportFooterDate
    Catch ex As Exception
      Call Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " PageFooter BeforePrint event "

  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

    Try
      ' With a page counter of 3 and a page total of 12, this gives "Page 3 of 12".
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      Call Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " rptCourseList FetchData "

  Private Sub rptCourseListByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

    Try
      ' If the value cannot be converted to Integer, ErrorHandler runs and the field keeps the
      ' previous row's CourseID.
      intCourseID = CType(Fields("CourseID").Value, Integer)
    Catch ex As Exception
      Call Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " rptCourseList ReportStart "

  Private Sub rptCourseListByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

    Try
      lblCompanyName.Text = Variables.TELLERASettings.CompanyName
      lblTELLERA.Text = DataAccessComponent.TELLERAProduct

      ' The times and dates follow the current user's formats rather than fixed ones.
      txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
      txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime

      txtStartDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
      txtEndDate.OutputFormat = Variables.TELLERAUser.FormatDateShort

    Catch ex As Exception
      Call Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " Detail Format event "

  Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format

    Try
      If blnShowUDFs Then
        Dim dvUDF As DataView = LocalList.UserDefinedFields(ParentType.Course, intCourseID, False)
        If dvUDF.Count > 0 Then
          ' Each detail row gets a new subreport instance, bound to that course's own UDF rows.
          Dim rptUDFs As New rptUDFs
          rptUDFs.DataSource = dvUDF
          subUDFs.Report = rptUDFs
          subUDFs.Visible = True
          lblUDFs.Visible = True
        Else
          subUDFs.Visible = False
          lblUDFs.Visible = False
        End If
      Else
        subUDFs.Visible = False
        lblUDFs.Visible = False
      End If
    Catch ex As Exception
      Call Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

End Class
