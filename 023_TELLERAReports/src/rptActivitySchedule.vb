' Lays out a schedule of bookings, one detail row each, with the booking date shown only when it
' changes and a bookmark per date heading. Each row gets a child rptActivitySchedule_Activities
' report over the caller's Activities view, filtered to that row's BookingID. Row markers set in
' FetchData flow through intFooter to decide whether the page footer shows its explanatory labels.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Public Class rptActivitySchedule

    ''' <summary>
    ''' Date of the previous detail row, used to suppress repeated dates.
    ''' </summary>
    Private datBookingDate As Date
    ''' <summary>
    ''' Set to 1 when any row on the current page shows a day marker; reset by each page footer.
    ''' </summary>
    Private intFooter As Integer
    Private strReportName As String = "Activity Schedule"
    Private dvwActivities As DataView
#Region " Properties "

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

    ''' <summary>
    ''' Must be set before the report runs, since every detail row filters this view.
    ''' </summary>
    Public WriteOnly Property Activities() As DataView
        Set(ByVal Value As DataView)
            dvwActivities = Value
        End Set
    End Property

#End Region

#Region " Section Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' A page whose rows showed no marker prints the footer without these labels.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Done in BeforePrint so the page number and page count text boxes already hold their
            ' values, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptActivitySchedule_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateHeading.Format
        Try
            ' Each date heading becomes a bookmark entry labelled with its formatted booking date.
            DateHeading.AddBookmark(txtBookingDate.Text)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' For rows dated 3, 3 and 4 of a month, the date prints on the first and third rows
            ' only.
            If datBookingDate = txtBookingDate.Value Then
                txtBookingDate.Visible = False
            Else
                datBookingDate = txtBookingDate.Value
                txtBookingDate.Visible = True
            End If

            Dim rptActivity As New rptActivitySchedule_Activities
            ' The same view is reused and its filter replaced per row, for example "BookingID =
            ' 42"; a null BookingID gives "BookingID = 0".
            dvwActivities.RowFilter = "BookingID = " & Functions.Nz(Fields.Item("BookingID").Value, 0)
            rptActivity.DataSource = dvwActivities
            subActivities.Report = rptActivity
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptActivitySchedule_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' Each marker shows only when its display time field holds a value for this record, so
            ' Detail_BeforePrint sees the current row's markers.
            If Functions.IsNull(Fields.Item("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If

            If Functions.IsNull(Fields.Item("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
