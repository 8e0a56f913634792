''' <summary>
''' Renders a booking setup worksheet report in which rows are grouped by booking date. ReportStart
''' applies the user's time and date formats and the keep-together choice. Each date group header
''' adds a bookmark and, when a holiday view is supplied, a holidays subreport. For each row,
''' FetchData stores the booking and reservation IDs and sets the day-marker and highlight state.
''' Detail_Format then uses those IDs to load user-defined-field subreports and to filter the shared
''' details view. The page footer shows its two labels only when a row printed on that page showed a
''' day marker.
''' </summary>
Public Class rptSetupWorksheet

#Region "Variables"

    ''' <summary>
    ''' Set to 1 by Detail_BeforePrint and reset to 0 by PageFooter_Format, so it acts as a per-page
    ''' flag rather than a running count.
    ''' </summary>
    Private intFooter As Integer
    ''' <summary>
    ''' This view is shared by every detail row, and Detail_Format rewrites its RowFilter each time,
    ''' so it must be assigned before the report runs.
    ''' </summary>
    Private dvwDetails As DataView
    ''' <summary>
    ''' The current row's IDs are captured in FetchData and read later in Detail_Format for that
    ''' same row.
    ''' </summary>
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intHighlightDays As Integer
    Private strReportName As String = "Setup Worksheet"
    ''' <summary>
    ''' Both fonts are created once and swapped onto txtBookingID for each row, instead of
    ''' allocating a new font per row.
    ''' </summary>
    Private fntRegular As System.Drawing.Font = New System.Drawing.Font("Arial", 8)
    Private fntBold As System.Drawing.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
    ''' <summary>
    ''' This value only takes effect through ReportStart, so it must be set before the report
    ''' starts.
    ''' </summary>
    Private blnKeepTogether As Boolean

    ''' <summary>
    ''' This view is optional; when it is Nothing, every date group collapses its holiday subreport.
    ''' </summary>
    Private dvwHolidays As DataView

#End Region

#Region "Properties"

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public Property HighlightDays() As Integer
        Get
            Return intHighlightDays
        End Get
        Set(ByVal Value As Integer)
            intHighlightDays = Value
        End Set
    End Property

    Public WriteOnly Property SubReportData() As DataView
        Set(ByVal Value As DataView)
            dvwDetails = Value
        End Set
    End Property

    Public WriteOnly Property KeepDetailsTogether() As Boolean
        Set(ByVal Value As Boolean)
            blnKeepTogether = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            dvwHolidays = Value
        End Set
    End Property

    ''' <summary>
    ''' When this is False, Detail_Format skips both UDF lookups, and TempConnection is not touched.
    ''' </summary>
    Public Property ShowUDFs As Boolean

    Public Property TempConnection As SqlClient.SqlConnection

#End Region

#Region "Form Events"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            ' The footer formats after its page's rows have printed, so the flag reflects only
            ' this page; resetting it means the next page starts clear.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0

            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' This text is built in BeforePrint rather than Format, so it reads the page number
            ' and page count text boxes at this later point.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptSetupWorksheet_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            txtTimeBookingStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            ' Applied here because the detail section's keep-together setting has to be in place
            ' before rows are laid out.
            Me.Detail.KeepTogether = blnKeepTogether

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ghDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghDate.Format

        Try

            ' Each date group gets one bookmark entry, labelled with the formatted booking date.
            ghDate.AddBookmark(txtBookingDate.Text)

            If Not dvwHolidays Is Nothing Then

                ' Only holiday rows with BuildingID -1 are matched, and only those on this group's
                ' date.
                dvwHolidays.RowFilter = "Date = '" & Fields("BookingDate").Value & "' AND BuildingID = -1"

                If dvwHolidays.Count <> 0 Then
                    ' A fresh rptHolidays instance is created for each group; when there are no
                    ' holidays, the subreport is removed and its height set to 0 so the header
                    ' does not reserve space.
                    subHolidays.Report = New rptHolidays
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0
                End If

            Else

                subHolidays.Report = Nothing
                subHolidays.Height = 0

            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptSetupWorksheet_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try

            ' The previous-day and next-day markers show only when the matching display field
            ' holds a value.
            If Common.Globals.Functions.IsNull(Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If

            If Common.Globals.Functions.IsNull(Fields("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If

            ' A Highlight value of 0 gives the regular font with no marker; any other value bolds
            ' the booking ID and shows the marker.
            If Fields("Highlight").Value = 0 Then
                txtHighlight.Visible = False
                txtBookingID.Font = fntRegular
            Else
                txtHighlight.Visible = True
                txtBookingID.Font = fntBold
            End If

            intBookingID = Fields("BookingID").Value
            intReservationID = Fields("ReservationID").Value

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Counts a day marker for the page the row prints on; the next row is fetched before a page
    ''' break, so FetchData would count it for the page before. Each page footer clears the count.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            Dim dvwResUDFs As DataView
            Dim dvwBkgUDFs As DataView
            Dim rptUDF As rptUDFs
            Dim rptBkgUDF As rptUDFs

            If ShowUDFs Then

                ' Two lookups run on TempConnection for every detail row: one by reservation ID
                ' and one by booking ID.
                dvwResUDFs = Common.LocalList.UserDefinedFields(TempConnection, Common.Constants.ParentType.ReservationDetail, intReservationID, False)
                dvwBkgUDFs = Common.LocalList.UserDefinedFields(TempConnection, Common.Constants.ParentType.BookingTime, intBookingID, False)

                rptUDF = New rptUDFs
                rptBkgUDF = New rptUDFs

                ' A rptUDFs instance is assigned even when its view is empty, but it gets no
                ' DataSource and the subreport is hidden.
                If dvwResUDFs.Count > 0 Then
                    rptUDF.DataSource = dvwResUDFs
                    subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If

                If dvwBkgUDFs.Count > 0 Then
                    rptBkgUDF.DataSource = dvwBkgUDFs
                    subBookingUDFs.Visible = True
                    lblBookingUDFs.Visible = True
                Else
                    subBookingUDFs.Visible = False
                    lblBookingUDFs.Visible = False
                End If

                subUDFs.Report = rptUDF
                subBookingUDFs.Report = rptBkgUDF

                ' Visible subreports are stacked from subUDFs.Top downward. With both present,
                ' booking UDFs go below reservation UDFs and details go below those. With only
                ' booking UDFs, they move up into the reservation slot, and details are offset by
                ' subUDFs.Height.
                If dvwResUDFs.Count = 0 AndAlso dvwBkgUDFs.Count = 0 Then
                    subDetails.Top = subUDFs.Top
                ElseIf dvwResUDFs.Count <> 0 AndAlso dvwBkgUDFs.Count = 0 Then
                    subDetails.Top = subUDFs.Top + subUDFs.Height
                ElseIf dvwResUDFs.Count = 0 AndAlso dvwBkgUDFs.Count <> 0 Then
                    subBookingUDFs.Top = subUDFs.Top
                    subDetails.Top = subBookingUDFs.Top + subUDFs.Height
                Else
                    subBookingUDFs.Top = subUDFs.Top + subUDFs.Height
                    subDetails.Top = subBookingUDFs.Top + subBookingUDFs.Height
                End If

                ' The booking UDF label follows its subreport whenever that subreport moves.
                lblBookingUDFs.Top = subBookingUDFs.Top

            Else

                subUDFs.Visible = False
                lblUDFs.Visible = False
                subBookingUDFs.Visible = False
                lblBookingUDFs.Visible = False
                subDetails.Top = subUDFs.Top

            End If

            ' For example, BookingID 42 gives the filter "BookingID = 42", so the details
            ' subreport lists only that booking's lines.
            dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString

            subDetails.Report = New rptSetupWorksheet_Details
            subDetails.Report.DataSource = dvwDetails

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Methods"

#End Region

End Class
