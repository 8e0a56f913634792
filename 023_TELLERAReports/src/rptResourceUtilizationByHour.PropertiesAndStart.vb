' Renders the hourly utilization layout. GetReport passes the comment and three hours through the
' write-only properties before the run. ReportStart then labels fifteen hour columns starting at
' the timeframe-start hour and shades the columns outside the start-to-end range. The graph labels
' copy the column labels. The first row of the bound DataView supplies the day and result counts,
' and the day count is appended to the comment. The page handlers fill in the company name, the
' footer date and "Page x of y".
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class rptResourceUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"
#End Region

    ''' <summary>
    ''' Writes straight into txtReportComment, so ReportStart can later append the day count to the
    ''' same value.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)

            txtReportComment.Value = Value

        End Set
    End Property
    ''' <summary>
    ''' Stored for ReportStart, which compares each column's hour against this value.
    ''' </summary>
    Public WriteOnly Property StartHour() As Integer
        Set(ByVal Value As Integer)
            intStartHour = Value
        End Set
    End Property
    ''' <summary>
    ''' Also read only in ReportStart, where the column whose hour is EndHour + 1 begins the
    ''' trailing shaded range.
    ''' </summary>
    Public WriteOnly Property EndHour() As Integer
        Set(ByVal Value As Integer)
            intEndHour = Value
        End Set
    End Property
    ''' <summary>
    ''' First hour shown in column 0; each later column adds one hour.
    ''' </summary>
    Public WriteOnly Property TimeframeStartHour() As Integer
        Set(ByVal Value As Integer)
            intTimeframeStartHour = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptResourceUtilizationByHour_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim intCount As Integer
        Try
            ' Both title labels show strReportName, the same value that ReportName returns.
            lblReportTitle.Text = strReportName
            lblHourlyResourceUtilization.Text = strReportName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            ' "f1" gives one decimal place, so a total of 3 prints as 3.0.
            txtTotal.OutputFormat = "f1"
            txtTotalColumn0.OutputFormat = "f1"
            txtTotalColumn1.OutputFormat = "f1"
            txtTotalColumn2.OutputFormat = "f1"
            txtTotalColumn3.OutputFormat = "f1"
            txtTotalColumn4.OutputFormat = "f1"
            txtTotalColumn5.OutputFormat = "f1"
            txtTotalColumn6.OutputFormat = "f1"
            txtTotalColumn7.OutputFormat = "f1"
            txtTotalColumn8.OutputFormat = "f1"
            txtTotalColumn9.OutputFormat = "f1"
            txtTotalColumn10.OutputFormat = "f1"
            txtTotalColumn11.OutputFormat = "f1"
            txtTotalColumn12.OutputFormat = "f1"
            txtTotalColumn13.OutputFormat = "f1"
            txtTotalColumn14.OutputFormat = "f1"
            txtReportTotal.OutputFormat = "f1"

            'Set report labels and totals fields
            Dim BaseDateTime As Date = #1/1/1900#
            Dim dtmCurrentHour As Date
            ' The base date only provides a DateTime whose Hour wraps. AddHours past 23 rolls into
            ' the next day, so a window starting at 20 runs 8p to 11p and then 12a to 10a.
            dtmCurrentHour = BaseDateTime.AddHours(intTimeframeStartHour)

            Dim objHourLabel As DataDynamics.ActiveReports.Label = Nothing
            Dim txtStartColumn As DataDynamics.ActiveReports.TextBox = Nothing
            Dim txtEndColumn As DataDynamics.ActiveReports.TextBox = Nothing
            Dim txtColumn As DataDynamics.ActiveReports.TextBox = Nothing

            ' Fifteen columns, indexes 0 to 14. Each pass picks the label and text box for index
            ' intCount.
            For intCount = 0 To 14
                'Set the labels
                Select Case intCount
                    Case 0
                        objHourLabel = lblHour0
                        txtColumn = txtColumn0
                    Case 1
                        objHourLabel = lblHour1
                        txtColumn = txtColumn1
                    Case 2
                        objHourLabel = lblHour2
                        txtColumn = txtColumn2
                    Case 3
                        objHourLabel = lblHour3
                        txtColumn = txtColumn3
                    Case 4
                        objHourLabel = lblHour4
                        txtColumn = txtColumn4
                    Case 5
                        objHourLabel = lblHour5
                        txtColumn = txtColumn5
                    Case 6
                        objHourLabel = lblHour6
                        txtColumn = txtColumn6
                    Case 7
                        objHourLabel = lblHour7
                        txtColumn = txtColumn7
                    Case 8
                        objHourLabel = lblHour8
                        txtColumn = txtColumn8
                    Case 9
                        objHourLabel = lblHour9
                        txtColumn = txtColumn9
                    Case 10
                        objHourLabel = lblHour10
                        txtColumn = txtColumn10
                    Case 11
                        objHourLabel = lblHour11
                        txtColumn = txtColumn11
                    Case 12
                        objHourLabel = lblHour12
                        txtColumn = txtColumn12
                    Case 13
                        objHourLabel = lblhour13
                        txtColumn = txtColumn13
                    Case 14
                        objHourLabel = lblHour14
                        txtColumn = txtColumn14
                End Select

                ' 0 gives 12a, 1 to 11 give Na, 12 gives 12p, and 13 to 23 give (N-12)p; for
                ' example 15 gives 3p.
                If dtmCurrentHour.Hour < 12 Then
                    If dtmCurrentHour.Hour = 0 Then
                        objHourLabel.Text = "12a"
                    Else
                        objHourLabel.Text = dtmCurrentHour.Hour & "a"
                    End If
                ElseIf dtmCurrentHour.Hour > 12 Then
                    objHourLabel.Text = dtmCurrentHour.Hour - 12 & "p"
                Else
                    objHourLabel.Text = dtmCurrentHour.Hour & "p"
                End If

                ' Columns before the first one whose hour equals StartHour are greyed, and so is
                ' every column from the one after EndHour onward. Example: TimeframeStart 7,
                ' StartHour 9, EndHour 17 leaves 7a and 8a grey, 9a to 5p white, and 6p to 9p
                ' grey. If StartHour is not among the fifteen hours, every column stays grey.
                If txtStartColumn Is Nothing AndAlso dtmCurrentHour.Hour = intStartHour Then
                    txtStartColumn = txtColumn
                End If

                ' If EndHour is 23, the target 24 is never reached by Hour, so no trailing column
                ' is greyed.
                If txtEndColumn Is Nothing AndAlso dtmCurrentHour.Hour = intEndHour + 1 Then
                    txtEndColumn = txtColumn
                End If

                'Shade columns not being used.
                If txtStartColumn Is Nothing OrElse Not txtEndColumn Is Nothing Then txtColumn.BackColor = Color.LightGray

                ' Advancing after the checks keeps each label and each start/end test tied to its
                ' own column's hour.
                dtmCurrentHour = dtmCurrentHour.AddHours(1)

            Next

            'Labels in the graph will mirror the labels in the main part of the screen
            lblGraphHour0.Text = lblHour0.Text
            ' Copies the labels after the loop, so the graph axis always matches the shifted
            ' column labels.
            lblGraphHour1.Text = lblHour1.Text
            lblGraphHour2.Text = lblHour2.Text
            lblGraphHour3.Text = lblHour3.Text
            lblGraphHour4.Text = lblHour4.Text
            lblGraphHour5.Text = lblHour5.Text
            lblGraphHour6.Text = lblHour6.Text
            lblGraphHour7.Text = lblHour7.Text
            lblGraphHour8.Text = lblHour8.Text
            lblGraphHour9.Text = lblHour9.Text
            lblGraphHour10.Text = lblHour10.Text
            lblGraphHour11.Text = lblHour11.Text
            lblGraphHour12.Text = lblHour12.Text
            lblGraphHour13.Text = lblhour13.Text
            lblGraphHour14.Text = lblHour14.Text

            'Get the row in the dataview with the day count
            Dim drv As DataRowView = CType(DataSource, DataView)(0)
            ' Reads Days and ResultsCount from row 0 only. An empty or Nothing DataSource throws
            ' here into ErrorHandler, and the comment is then left without the day count.
            intDayCount = drv("Days")
            intResultsCount = drv("ResultsCount")
            ' Appends to the comment GetReport set; for example 5 days adds " (5 days)".
            txtReportComment.Value &= " (" & intDayCount & " days)"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
