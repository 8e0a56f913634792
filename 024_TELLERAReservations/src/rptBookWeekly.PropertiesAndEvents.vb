' Produces a weekly booking report: callers set its write-only properties, which are kept in
' fields and later handed to a bookings sub-report. When the report starts, it fills the heading
' labels, captions seven consecutive dates from the start date, picks hour-label text from the
' user's time format and gathers the hour tick lines into one list. Each time the detail section
' formats, a new sub-report receives that list and the stored settings. The properties must be set
' before the report runs, because both handlers read the fields. Any exception in a handler goes
' to the shared error handler rather than stopping the report.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptBookWeekly
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Public Properties"

    ''' <summary>
    ''' Read-only to callers; it returns whatever strReportName holds.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' The view is stored as given and becomes the sub-report's DataSource in Detail_Format, so it
    ''' must be set before the report runs.
    ''' </summary>
    Public WriteOnly Property Rooms() As System.Data.DataView
        Set(ByVal Value As System.Data.DataView)
            dvwRooms = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored unchanged and passed to the sub-report's Bookings property; this report does not read
    ''' it itself.
    ''' </summary>
    Public WriteOnly Property Bookings() As System.Data.DataView
        Set(ByVal Value As System.Data.DataView)
            dvwBookings = Value
        End Set
    End Property

    ''' <summary>
    ''' The first of seven consecutive days: ReportStart captions txtDate1 with this value and
    ''' txtDate7 with AddDays(6), and the sub-report receives the same value.
    ''' </summary>
    Public WriteOnly Property StartDate() As System.DateTime
        Set(ByVal Value As System.DateTime)
            dteStartDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stored here and forwarded to the sub-report, as are the BuildingCode, MultipleTimeZones
    ''' and TimeZoneID flags below.
    ''' </summary>
    Public WriteOnly Property RoomCode() As Boolean
        Set(ByVal Value As Boolean)
            blnRoomCode = Value
        End Set
    End Property

    Public WriteOnly Property BuildingCode() As Boolean
        Set(ByVal Value As Boolean)
            blnBuildingCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Forwarded to the sub-report alongside the separate TimeZoneID value.
    ''' </summary>
    Public WriteOnly Property MultipleTimeZones() As Boolean
        Set(ByVal Value As Boolean)
            blnMultipleTimeZones = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept in intTimeZone and forwarded as the sub-report's TimeZoneID; the time-zone caption
    ''' comes from the TimeZone property instead.
    ''' </summary>
    Public WriteOnly Property TimeZoneID() As Integer
        Set(ByVal Value As Integer)
            intTimeZone = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other setters, this writes straight to the control instead of a field; setting it
    ''' is what makes txtTimeZone visible.
    ''' </summary>
    Public WriteOnly Property TimeZone() As String
        Set(ByVal Value As String)
            txtTimeZone.Text = "Time Zone: " & Value
            txtTimeZone.Visible = True
        End Set
    End Property

    ''' <summary>
    ''' The enum value is held in intDisplayType and forwarded unchanged to the sub-report.
    ''' </summary>
    Public WriteOnly Property DisplayTextType() As TELLERA.Common.Constants.BookDisplayText
        Set(ByVal Value As TELLERA.Common.Constants.BookDisplayText)
            intDisplayType = Value
        End Set
    End Property

#End Region

#Region "Event Procedures"
    ''' <summary>
    ''' Runs each time the page footer formats, so every page gets the footer date from the shared
    ''' function.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the page-number and page-count text boxes into one "Page x of y" caption when the
    ''' footer is about to print.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before any section formats, so the tick list and labels built here are ready when
    ''' Detail_Format first hands them to the sub-report.
    ''' </summary>
    Private Sub rptBookWeekly_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Heading texts come from the global application settings and the data-access
            ' component.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblRooms.Text = Common.Globals.Variables.TELLERASettings.RoomTitlePlural
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' All seven date captions use the current user's short-date-plus-day format.
            txtDate1.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate2.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate3.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate4.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate5.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate6.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtDate7.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay

            ' Create an array of ticks that send to the first sub-report.
            alinTicks.Add(linDayOneHour0)
            alinTicks.Add(linDayOneHour1)
            alinTicks.Add(linDayOneHour2)
            alinTicks.Add(linDayOneHour3)
            alinTicks.Add(linDayOneHour4)
            alinTicks.Add(linDayOneHour5)
            alinTicks.Add(linDayOneHour6)
            alinTicks.Add(linDayOneHour7)
            alinTicks.Add(linDayOneHour8)
            alinTicks.Add(linDayOneHour9)
            alinTicks.Add(linDayOneHour10)
            alinTicks.Add(linDayOneHour11)
            alinTicks.Add(linDayOneHour12)
            alinTicks.Add(linDayOneHour13)
            alinTicks.Add(linDayOneHour14)
            alinTicks.Add(linDayOneHour15)
            alinTicks.Add(linDayOneHour16)
            alinTicks.Add(linDayOneHour17)
            alinTicks.Add(linDayOneHour18)
            alinTicks.Add(linDayOneHour19)
            alinTicks.Add(linDayOneHour20)
            alinTicks.Add(linDayOneHour21)
            alinTicks.Add(linDayOneHour22)
            alinTicks.Add(linDayOneHour23)
            ' The list is ordered day by day, then hour by hour, so an entry's index is (day - 1)
            ' * 24 + hour; day two hour 0 is index 24.
            alinTicks.Add(linDayTwoHour0)
            alinTicks.Add(linDayTwoHour1)
            alinTicks.Add(linDayTwoHour2)
            alinTicks.Add(linDayTwoHour3)
            alinTicks.Add(linDayTwoHour4)
            alinTicks.Add(linDayTwoHour5)
            alinTicks.Add(linDayTwoHour6)
            alinTicks.Add(linDayTwoHour7)
            alinTicks.Add(linDayTwoHour8)
            alinTicks.Add(linDayTwoHour9)
            alinTicks.Add(linDayTwoHour10)
            alinTicks.Add(linDayTwoHour11)
            alinTicks.Add(linDayTwoHour12)
            alinTicks.Add(linDayTwoHour13)
            alinTicks.Add(linDayTwoHour14)
            alinTicks.Add(linDayTwoHour15)
            alinTicks.Add(linDayTwoHour16)
            alinTicks.Add(linDayTwoHour17)
            alinTicks.Add(linDayTwoHour18)
            alinTicks.Add(linDayTwoHour19)
            alinTicks.Add(linDayTwoHour20)
            alinTicks.Add(linDayTwoHour21)
            alinTicks.Add(linDayTwoHour22)
            alinTicks.Add(linDayTwoHour23)
            alinTicks.Add(linDayThreeHour0)
            alinTicks.Add(linDayThreeHour1)
            alinTicks.Add(linDayThreeHour2)
            alinTicks.Add(linDayThreeHour3)
            alinTicks.Add(linDayThreeHour4)
            alinTicks.Add(linDayThreeHour5)
            alinTicks.Add(linDayThreeHour6)
            alinTicks.Add(linDayThreeHour7)
            alinTicks.Add(linDayThreeHour8)
            alinTicks.Add(linDayThreeHour9)
            alinTicks.Add(linDayThreeHour10)
            alinTicks.Add(linDayThreeHour11)
            alinTicks.Add(linDayThreeHour12)
            alinTicks.Add(linDayThreeHour13)
            alinTicks.Add(linDayThreeHour14)
            alinTicks.Add(linDayThreeHour15)
            alinTicks.Add(linDayThreeHour16)
            alinTicks.Add(linDayThreeHour17)
            alinTicks.Add(linDayThreeHour18)
            alinTicks.Add(linDayThreeHour19)
            alinTicks.Add(linDayThreeHour20)
            alinTicks.Add(linDayThreeHour21)
            alinTicks.Add(linDayThreeHour22)
            alinTicks.Add(linDayThreeHour23)
            alinTicks.Add(linDayFourHour0)
            alinTicks.Add(linDayFourHour1)
            alinTicks.Add(linDayFourHour2)
            alinTicks.Add(linDayFourHour3)
            alinTicks.Add(linDayFourHour4)
            alinTicks.Add(linDayFourHour5)
            alinTicks.Add(linDayFourHour6)
            alinTicks.Add(linDayFourHour7)
            alinTicks.Add(linDayFourHour8)
            alinTicks.Add(linDayFourHour9)
            alinTicks.Add(linDayFourHour10)
            alinTicks.Add(linDayFourHour11)
            alinTicks.Add(linDayFourHour12)
            alinTicks.Add(linDayFourHour13)
            alinTicks.Add(linDayFourHour14)
            alinTicks.Add(linDayFourHour15)
            alinTicks.Add(linDayFourHour16)
            alinTicks.Add(linDayFourHour17)
            alinTicks.Add(linDayFourHour18)
            alinTicks.Add(linDayFourHour19)
            alinTicks.Add(linDayFourHour20)
            alinTicks.Add(linDayFourHour21)
            alinTicks.Add(linDayFourHour22)
            alinTicks.Add(linDayFourHour23)
            alinTicks.Add(linDayFiveHour0)
            alinTicks.Add(linDayFiveHour1)
            alinTicks.Add(linDayFiveHour2)
            alinTicks.Add(linDayFiveHour3)
            alinTicks.Add(linDayFiveHour4)
            alinTicks.Add(linDayFiveHour5)
            alinTicks.Add(linDayFiveHour6)
            alinTicks.Add(linDayFiveHour7)
            alinTicks.Add(linDayFiveHour8)
            alinTicks.Add(linDayFiveHour9)
            alinTicks.Add(linDayFiveHour10)
            alinTicks.Add(linDayFiveHour11)
            alinTicks.Add(linDayFiveHour12)
            alinTicks.Add(linDayFiveHour13)
            alinTicks.Add(linDayFiveHour14)
            alinTicks.Add(linDayFiveHour15)
            alinTicks.Add(linDayFiveHour16)
            alinTicks.Add(linDayFiveHour17)
            alinTicks.Add(linDayFiveHour18)
            alinTicks.Add(linDayFiveHour19)
            alinTicks.Add(linDayFiveHour20)
            alinTicks.Add(linDayFiveHour21)
            alinTicks.Add(linDayFiveHour22)
            alinTicks.Add(linDayFiveHour23)
            alinTicks.Add(linDaySixHour0)
            alinTicks.Add(linDaySixHour1)
            alinTicks.Add(linDaySixHour2)
            alinTicks.Add(linDaySixHour3)
            alinTicks.Add(linDaySixHour4)
            alinTicks.Add(linDaySixHour5)
            alinTicks.Add(linDaySixHour6)
            alinTicks.Add(linDaySixHour7)
            alinTicks.Add(linDaySixHour8)
            alinTicks.Add(linDaySixHour9)
            alinTicks.Add(linDaySixHour10)
            alinTicks.Add(linDaySixHour11)
            alinTicks.Add(linDaySixHour12)
            alinTicks.Add(linDaySixHour13)
            alinTicks.Add(linDaySixHour14)
            alinTicks.Add(linDaySixHour15)
            alinTicks.Add(linDaySixHour16)
            alinTicks.Add(linDaySixHour17)
            alinTicks.Add(linDaySixHour18)
            alinTicks.Add(linDaySixHour19)
            alinTicks.Add(linDaySixHour20)
            alinTicks.Add(linDaySixHour21)
            alinTicks.Add(linDaySixHour22)
            alinTicks.Add(linDaySixHour23)
            alinTicks.Add(linDaySevenHour0)
            alinTicks.Add(linDaySevenHour1)
            alinTicks.Add(linDaySevenHour2)
            alinTicks.Add(linDaySevenHour3)
            alinTicks.Add(linDaySevenHour4)
            alinTicks.Add(linDaySevenHour5)
            alinTicks.Add(linDaySevenHour6)
            alinTicks.Add(linDaySevenHour7)
            alinTicks.Add(linDaySevenHour8)
            alinTicks.Add(linDaySevenHour9)
            alinTicks.Add(linDaySevenHour10)
            alinTicks.Add(linDaySevenHour11)
            alinTicks.Add(linDaySevenHour12)
            alinTicks.Add(linDaySevenHour13)
            alinTicks.Add(linDaySevenHour14)
            alinTicks.Add(linDaySevenHour15)
            alinTicks.Add(linDaySevenHour16)
            alinTicks.Add(linDaySevenHour17)
            alinTicks.Add(linDaySevenHour18)
            alinTicks.Add(linDaySevenHour19)
            alinTicks.Add(linDaySevenHour20)
            alinTicks.Add(linDaySevenHour21)
            alinTicks.Add(linDaySevenHour22)
            alinTicks.Add(linDaySevenHour23)
            ' Hour 0 of an eighth day follows the seventh day's hour 23 line and is the last
            ' entry, at index 168, giving 169 lines in all.
            alinTicks.Add(linDayEightHour0)

            ' Each caption is the start date plus an offset of 0 through 6 days, matching the day
            ' order of the tick list.
            Me.txtDate1.Value = dteStartDate
            Me.txtDate2.Value = dteStartDate.AddDays(1)
            Me.txtDate3.Value = dteStartDate.AddDays(2)
            Me.txtDate4.Value = dteStartDate.AddDays(3)
            Me.txtDate5.Value = dteStartDate.AddDays(4)
            Me.txtDate6.Value = dteStartDate.AddDays(5)
            Me.txtDate7.Value = dteStartDate.AddDays(6)

            ' Hold the text for the midnight, noon and six o'clock evening labels.
            Dim strHour1 As String
            Dim strHour13 As String
            Dim strHour19 As String

            ' With the user's military-time setting the labels read 0, 12 and 18; otherwise they
            ' read 12a, 12p and plain 6.
            If Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                strHour1 = "0"
                strHour13 = "12"
                strHour19 = "18"
            Else
                strHour1 = "12a"
                strHour13 = "12p"
                strHour19 = "6"
            End If

            ' Label numbers step by four per day, so the midnight labels are 1, 5, 9 up to 29; day
            ' three's midnight is lblHour9 = 1 + 4 * 2, and lblHour29 is the midnight after day
            ' seven, eight in all.
            Me.lblHour1.Text = strHour1
            Me.lblHour5.Text = strHour1
            Me.lblHour9.Text = strHour1
            Me.lblHour13.Text = strHour1
            Me.lblHour17.Text = strHour1
            Me.lblHour21.Text = strHour1
            Me.lblHour25.Text = strHour1
            Me.lblHour29.Text = strHour1

            ' Noon labels sit two after each day's midnight label: 3, 7, up to 27, one for each of
            ' the seven days.
            Me.lblHour3.Text = strHour13
            Me.lblHour7.Text = strHour13
            Me.lblHour11.Text = strHour13
            Me.lblHour15.Text = strHour13
            Me.lblHour19.Text = strHour13
            Me.lblHour23.Text = strHour13
            Me.lblHour27.Text = strHour13

            ' Six o'clock evening labels sit three after each midnight label: 4, 8, up to 28, one
            ' for each day.
            Me.lblHour4.Text = strHour19
            Me.lblHour8.Text = strHour19
            Me.lblHour12.Text = strHour19
            Me.lblHour16.Text = strHour19
            Me.lblHour20.Text = strHour19
            Me.lblHour24.Text = strHour19
            Me.lblHour28.Text = strHour19

        Catch ex As Exception
            ' An exception stops the remaining steps, so a failure partway through can leave later
            ' ticks, captions or labels unset before the error handler runs.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new sub-report instance is built each time the detail section formats, and the stored
    ''' settings are copied onto it.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim rsubBk As New rptBookWeeklyBookings

            ' The same tick list filled in ReportStart is passed on; the sub-report gets the list
            ' object rather than a fresh copy.
            rsubBk.Ticks = alinTicks
            ' Rooms drive the sub-report as its DataSource, while bookings go to a separate
            ' property.
            rsubBk.DataSource = dvwRooms
            rsubBk.Bookings = dvwBookings
            rsubBk.StartDate = dteStartDate
            rsubBk.RoomCode = blnRoomCode
            rsubBk.BuildingCode = blnBuildingCode
            rsubBk.TimeZoneID = intTimeZone
            rsubBk.DisplayTextType = intDisplayType
            rsubBk.MultipleTimeZones = blnMultipleTimeZones
            ' Attaching the configured instance to the sub-report control is the last step, after
            ' every setting has been copied.
            rsubBook.Report = rsubBk
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
