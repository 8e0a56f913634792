' An ActiveReports setup worksheet that groups bookings under a room header and prints one detail
' band per booking, each with nested subreports. Callers set properties before running:
' SubReportData supplies one shared detail DataView, and ShowUDFs with TempConnection turns on
' per-row user-defined field lookups. For each record, FetchData sets the previous-day and
' next-day markers, Detail_Format builds the subreports and stacks them, and Detail_BeforePrint
' notes whether a marker printed. The page footer reads and clears that note to decide whether its
' footnote labels show. ReportStart applies the user's time and date formats and the keep-together
' flag.
Imports TELLERA.Common.Globals

Public Class rptSetupWorksheetByBuildingByRoom
    ''' <summary>
    ''' Page-level flag: Detail_BeforePrint sets it to 1 when a row with a day marker prints, and
    ''' PageFooter_Format reads it and then resets it to 0.
    ''' </summary>
    Private intFooter As Integer
    ''' <summary>
    ''' One view shared by every detail row; Detail_Format overwrites its RowFilter for each
    ''' booking. It must be set before the report runs, or Detail_Format fails on the null view and
    ''' only the error handler runs.
    ''' </summary>
    Private dvwDetails As DataView
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intHighlightDays As Integer
    Private strReportName As String = "Setup Worksheet"
    ''' <summary>
    ''' Copied to Detail.KeepTogether only in ReportStart, so it must be set before the report
    ''' starts.
    ''' </summary>
    Private blnKeepTogether As Boolean
    Private _ShowUDFs As Boolean
    ''' <summary>
    ''' Used only when ShowUDFs is True, for the two user-defined field lookups made for each detail
    ''' row.
    ''' </summary>
    Private _TempConnection As SqlClient.SqlConnection

#Region "Control Properties"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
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
    Public Property ShowUDFs() As Boolean
        Get
            Return _ShowUDFs
        End Get
        Set(ByVal Value As Boolean)
            _ShowUDFs = Value
        End Set
    End Property
    Public Property TempConnection() As SqlClient.SqlConnection
        Get
            Return _TempConnection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            _TempConnection = Value
        End Set
    End Property

#End Region

#Region " Private Methods "

#Region "Page Header/Footer Events"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            'Show Footnotes for each footenote on set up worksheet
            Me.lblFooterLabel1.Visible = (intFooter > 0)
            Me.lblFooterLabel2.Visible = (intFooter > 0)
            ' Resetting here confines the footnotes to rows printed on the page just finished.
            intFooter = 0
            'Report Date
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ''Page X of X
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Report Events"

    Private Sub rptSetupWorksheetByBuildingByRoom_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            Me.txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtTimeEventEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            Detail.KeepTogether = blnKeepTogether
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghRoomDescription_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghRoomDescription.Format
        Try
            Me.ghRoomDescription.AddBookmark(Me.txtRoom.Text)

            ' In VB a string compared with Nothing is compared as an empty string, so an empty
            ' hours text is skipped.
            If txtBuildingHours.Text <> Nothing Then
                If txtBuildingHours.Text.IndexOf("%Open%") <> -1 Then
                    ' Fills the placeholders from this group's OpenTime and CloseTime fields in
                    ' the user's time format; for example, "%Open% - %Close%" becomes "8:00 AM -
                    ' 5:00 PM" under an "h:mm tt" format. %Close% is replaced only when %Open% is
                    ' present.
                    txtBuildingHours.Text = txtBuildingHours.Text.Replace("%Open%", Format(Me.Fields("OpenTime").Value, Variables.TELLERAUser.FormatTime)).Replace("%Close%", Format(Me.Fields("CloseTime").Value, Variables.TELLERAUser.FormatTime))
                End If

            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If Me.txtPrevDay.Visible OrElse Me.txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' The IDs come from the current row's text boxes; a null value makes CInt throw, and
            ' the handler then skips all subreport setup for this row.
            intBookingID = CInt(Me.txtBookingID.Value)
            intReservationID = CInt(Me.txtReservationID.Value)

            If ShowUDFs = True Then
                ' Event-level fields are looked up by reservation ID and booking-level fields by
                ' booking ID, one database lookup each per row.
                Dim dvwUDFs As DataView = Common.LocalList.UserDefinedFields(TempConnection, Common.Constants.ParentType.EventItem, intReservationID, False)
                Dim dvwBookingUDFs As DataView = Common.LocalList.UserDefinedFields(TempConnection, Common.Constants.ParentType.BookingItem, intBookingID, False)

                ' Fresh subreport instances each row, so one row's data never carries over into
                ' the next.
                Dim subRpt1 As New rptUDFs
                Dim subRpt2 As New rptUDFs

                subRpt1.DataSource = dvwUDFs
                Me.subUDFs.Report = subRpt1

                subRpt2.DataSource = dvwBookingUDFs
                Me.subBookingUDFs.Report = subRpt2

                If dvwUDFs.Count > 0 Then
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If

                If dvwBookingUDFs.Count > 0 Then
                    Me.subBookingUDFs.Visible = True
                    Me.lblBookingUDFs.Visible = True
                Else
                    Me.subBookingUDFs.Visible = False
                    Me.lblBookingUDFs.Visible = False
                End If

                ' Visible subreports are stacked downward from subUDFs.Top. For example, with
                ' subUDFs at Top 1.0 and Height 0.5 and booking fields at Height 0.4, both present
                ' gives booking fields at 1.5 and the details subreport at 1.9.
                If dvwUDFs.Count = 0 AndAlso dvwBookingUDFs.Count = 0 Then
                    Me.SubReport.Top = Me.subUDFs.Top
                ElseIf dvwUDFs.Count <> 0 AndAlso dvwBookingUDFs.Count = 0 Then
                    Me.SubReport.Top = Me.subUDFs.Top + Me.subUDFs.Height
                ElseIf dvwUDFs.Count = 0 AndAlso dvwBookingUDFs.Count <> 0 Then
                    Me.subBookingUDFs.Top = Me.subUDFs.Top
                    Me.SubReport.Top = Me.subBookingUDFs.Top + Me.subUDFs.Height
                Else
                    Me.subBookingUDFs.Top = Me.subUDFs.Top + Me.subUDFs.Height
                    Me.SubReport.Top = Me.subBookingUDFs.Top + Me.subBookingUDFs.Height
                End If

                ' Keeps the booking label level with its subreport after the moves above.
                Me.lblBookingUDFs.Top = Me.subBookingUDFs.Top
            Else
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False

                Me.subBookingUDFs.Visible = False
                Me.lblBookingUDFs.Visible = False

                ' With no user-defined fields, the details subreport takes the slot where event
                ' fields would start.
                Me.SubReport.Top = Me.subUDFs.Top
            End If

            Dim subRpt As New rptSetupWorksheet_Details
            Me.SubReport.Report = subRpt
            ' Restricts the shared view to this booking; for booking 42 the filter is "BookingID =
            ' 42".
            dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString
            Me.SubReport.Report.DataSource = dvwDetails
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Active Reports Events"

    ''' <summary>
    ''' Runs for each record before the Detail events. A non-null display time shows its marker,
    ''' which Detail_BeforePrint then counts toward the page footnotes.
    ''' </summary>
    Private Sub rptSetupWorksheetByBuildingByRoom_FetchData(sender As Object, eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            If Functions.IsNull(Me.Fields("StartTimeDisplay").Value) = True Then
                Me.txtPrevDay.Visible = False
            Else
                Me.txtPrevDay.Visible = True
            End If

            If Functions.IsNull(Me.Fields("EndTimeDisplay").Value) = True Then
                Me.txtNextDay.Visible = False
            Else
                Me.txtNextDay.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
