''' -----------------------------------------------------------------------------
''' <summary>
''' This report shows the booking time, a / n indicator, the type of setup 
''' reserved for this event time, location, event name, booking ID
''' and report comment.
''' </summary>
''' -----------------------------------------------------------------------------
Public Class rptSetupWorksheetByReservation

	''' <summary>
	''' Prints a setup worksheet grouped by booking date and reservation, with one detail row per
	''' booking and that booking's setup lines shown in a subreport filtered by booking ID. The
	''' caller sets the data views and flags through the properties before the run; ReportStart then
	''' applies titles, time formats and the keep-together flag. For each date, ghDate_Format adds
	''' matching holiday rows. For each reservation, ghReservationID_Format records the reservation
	''' ID, and gfReservationID_Format then uses it to filter event areas. FetchData sets the
	''' previous and next day markers per row, and Detail_BeforePrint and the page footer share
	''' intFooter to show the marker legend on pages that printed one.
	''' </summary>
	Private intFooter As Integer
	Private dvwDetails As DataView
	Private intBookingID As Integer
	Private intReservationID As Integer
	Private intHighlightDays As Integer
	Private strReportName As String = "Setup Worksheet"
	Private blnKeepTogether As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

	Private dvwHolidays As DataView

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

	''' <summary>
	''' Holds one view for all bookings; Detail_Format overwrites its RowFilter for every booking,
	''' so it must be set before the report runs or the filter assignment fails and goes to
	''' ErrorHandler.
	''' </summary>
	Public WriteOnly Property SubReportData() As DataView
		Set(ByVal Value As DataView)
			dvwDetails = Value
		End Set
	End Property
	''' <summary>
	''' Read only in ReportStart, so it must be set before the run to take effect.
	''' </summary>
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

	Private dvwEventAreas As DataView

    Private _ShowUDFs As Boolean
    Public Property ShowUDFs() As Boolean
        Get
            Return _ShowUDFs
        End Get
        Set(ByVal Value As Boolean)
            _ShowUDFs = Value
        End Set
    End Property
    Private _TempConnection As System.Data.SqlClient.SqlConnection
    Public Property TempConnection() As System.Data.SqlClient.SqlConnection
        Get
            Return _TempConnection
        End Get
        Set(ByVal Value As System.Data.SqlClient.SqlConnection)
            _TempConnection = Value
        End Set
    End Property
    Private _ShowEventAreas As Boolean
    Public WriteOnly Property EventAreas() As DataView
        Set(ByVal Value As DataView)
            dvwEventAreas = Value
        End Set
    End Property

    Public Property ShowEventAreas() As Boolean
        Get
            Return _ShowEventAreas
        End Get
        Set(ByVal Value As Boolean)
            _ShowEventAreas = Value
        End Set
    End Property

	Public WriteOnly Property Holidays() As DataView
		Set(ByVal Value As DataView)
			dvwHolidays = Value
		End Set
	End Property

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try
            ' The company name is read again each time a page header formats.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			' intFooter is 1 only if Detail_BeforePrint saw a visible marker since the last
			' footer, so the legend labels show only on pages that carry a marker.
			lblFooterLabel1.Visible = (intFooter > 0)
			lblFooterLabel2.Visible = (intFooter > 0)
			' Resetting here makes the count apply to one page; without it, every page after the
			' first marker would show the legend.
			intFooter = 0

            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try
			' Runs in BeforePrint rather than Format so that both page counters already hold their
			' final values, giving, for example, "Page 2 of 5".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptSetupWorksheetByReservation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

		Try
            ' Caption titles come from the global settings with a colon appended.
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ":"
            lblBillingReference.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural & ":"
            lblFirstContact.Text = Common.Globals.Variables.TELLERASettings.FirstContactTitle & ":"
            lblSecondContact.Text = Common.Globals.Variables.TELLERASettings.SecondContactTitle & ":"
            lblEventCoordinator.Text = Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle & ":"

            txtTimeBookingStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
			' Applied once at start from KeepDetailsTogether, so changing the property during the
			' run has no effect.
			Detail.KeepTogether = blnKeepTogether
            ' The VC host field is shown only when the installed license keys include the VC host
            ' editor key.
            txtVCHost.Visible = Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.VCHostEditor)
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

	End Sub

	Private Sub ghDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghDate.Format
        Try

            ' Adds one bookmark per date group, labelled with the date as formatted by
            ' FormatDateLong.
            ghDate.AddBookmark(txtBookingDate.Text)

			If dvwHolidays Is Nothing = False Then
				' Keeps only holidays on this group's booking date whose BuildingID is -1; the
				' filter stays on the shared view until the next date group replaces it.
				dvwHolidays.RowFilter = "Date = '" & Fields("BookingDate").Value & "' AND BuildingID = -1"
				' Count is used as a Boolean, so any number of matching rows other than zero
				' attaches the holiday subreport.
				If dvwHolidays.Count Then
					Me.subHolidays.Report = New rptHolidays
					Me.subHolidays.Report.DataSource = dvwHolidays
				Else
					Me.subHolidays.Report = Nothing
					' Setting the height to zero collapses the empty container so it leaves no gap
					' in the group header.
					Me.subHolidays.Height = 0
				End If
			Else
				Me.subHolidays.Report = Nothing
				Me.subHolidays.Height = 0
			End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

	Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
		' A marker counts for the page its row prints on; each page footer clears the count.
		If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
	End Sub

	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

		Dim rptSubDetails As rptSetupWorksheet_Details

		Try

			' Stored in a field so the UDF lookup and the details filter below use the same
			' booking ID.
			intBookingID = txtBookingID.Value
            If ShowUDFs Then
                'create dataview UDF
                Dim dvwBookingUDFs As DataView = Common.LocalList.UserDefinedFields(TempConnection, Common.Constants.ParentType.Booking, intBookingID, False)
                'create a report object to insert into the subreport container
                Dim rptReportBookingUDFs As New rptUDFs
                'set the report DataSource to the data
                'look for rows in the dataview
                rptReportBookingUDFs.DataSource = dvwBookingUDFs
                Me.subBookingUDFs.Report = rptReportBookingUDFs
                If dvwBookingUDFs.Count > 0 Then
                    'Make the subreport visible and give the label above the table an appropriate name
                    Me.subBookingUDFs.Visible = True
                    Me.lblBookingUDFs.Visible = True

                    ' Moves the details subreport directly below the visible UDF block.
                    Me.SubReport.Top = Me.subBookingUDFs.Top + Me.subBookingUDFs.Height
                Else
                    'have the subreport and the label be invisible if no UDFs are available
                    Me.subBookingUDFs.Visible = False
                    Me.lblBookingUDFs.Visible = False
                    ' With no UDFs, the details subreport moves up to the UDF block's own top and
                    ' takes its space.
                    Me.SubReport.Top = Me.subBookingUDFs.Top
                End If
            Else
                Me.subBookingUDFs.Visible = False
                Me.lblBookingUDFs.Visible = False
                Me.SubReport.Top = Me.subBookingUDFs.Top
            End If

			' A new details report is built for each booking, because each embedded report is
			' bound to the view as filtered at that moment.
			rptSubDetails = New rptSetupWorksheet_Details
			Me.SubReport.Report = rptSubDetails
			' For example, booking 42 gives the filter "BookingID = 42", leaving only that
			' booking's setup lines in the shared view.
			dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString
			Me.SubReport.Report.DataSource = dvwDetails

		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub rptSetupWorksheetByReservation_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

		Try

            ' The previous day marker shows only when StartTimeDisplay holds a value, as judged by
            ' IsNull; this runs per fetched row, before Detail_BeforePrint reads the marker.
            If Common.Globals.Functions.IsNull(Fields("StartTimeDisplay").Value) Then
				'don't display an indicator
                txtPrevDay.Visible = False
			Else
				txtPrevDay.Visible = True
			End If
            If Common.Globals.Functions.IsNull(Fields("EndTimeDisplay").Value) Then
				'don't display an indicator
                txtNextDay.Visible = False
			Else
                txtNextDay.Visible = True
			End If

		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub ghReservationID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghReservationID.Format
		Try

            ' Only a change of reservation ID reloads and shows the reservation UDFs; formatting
            ' the header again for the same ID goes to the Else branch, which hides them.
            If intReservationID <> txtReservationID.Value Then
                ' gfReservationID_Format reads this value to filter event areas, so this header
                ' must format before that footer for the same reservation.
                intReservationID = txtReservationID.Value
                If Me.ShowUDFs Then
                    'create dataview UDF
                    Dim dvwResUDFs As DataView = Common.LocalList.UserDefinedFields(Me.TempConnection, Common.Constants.ParentType.Reservation, intReservationID, False)
                    'create a report object to insert into the subreport container
                    Dim rptReportUDFs As New rptUDFs
                    'set the report DataSource to the data
                    'look for rows in the dataview
                    rptReportUDFs.DataSource = dvwResUDFs
                    Me.subUDFs.Report = rptReportUDFs
                    If dvwResUDFs.Count > 0 Then
                        'Make the subreport visible and give the label above the table an appropriate name
                        Me.subUDFs.Visible = True
                        Me.lblUDFs.Visible = True
                    Else
                        'have the subreport and the label be invisible if no UDFs are available
                        Me.subUDFs.Visible = False
                        Me.lblUDFs.Visible = False
                    End If
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If
            Else
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False
            End If
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

    Private Sub gfReservationID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfReservationID.Format

        Dim rptAreas As rptEventAreas
        Try

            If Me.ShowEventAreas AndAlso dvwEventAreas IsNot Nothing Then

                ' For example, reservation 17 gives "ReservationID = 17", limiting the shared
                ' event area view to that reservation.
                dvwEventAreas.RowFilter = "ReservationID = " & intReservationID

                rptAreas = New rptEventAreas
                rptAreas.DataSource = dvwEventAreas
                subEventAreas.Report = rptAreas
            Else
                ' When event areas are turned off or no view was supplied, the divider line, label
                ' and subreport are all hidden.
                linEventArea.Visible = False
                lblEventArea.Visible = False
                subEventAreas.Visible = False
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
