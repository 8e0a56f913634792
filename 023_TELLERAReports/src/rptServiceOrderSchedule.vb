' Lays out an ActiveReports schedule of service orders with category, booking-date and
' service-order group headers, and fills holiday, user-defined-field and notes subreports from
' DataViews that the caller assigns through write-only properties before the run. ReportStart
' applies the user's time and date formats and the company labels, and hides both per-order
' subreports when the detail section is hidden. Each group header's Format event re-filters a
' shared DataView to the current group's key, then either attaches a new subreport bound to that
' view or collapses the subreport to zero height. Page events build the title, the page count and
' the footer text, and every handler passes exceptions to ErrorHandler instead of letting them
' escape.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptServiceOrderSchedule

    ''' <summary>
    ''' intSOID and intBookingID hold the keys of the service order being formatted; ghSOID_Format
    ''' sets them and uses them to filter the UDF and notes views.
    ''' </summary>
    Dim intSOID As Integer
    Dim intBookingID As Integer
    Dim intFooter As Integer
    ''' <summary>
    ''' Day count shown in the footer note; it is set through HighlightDays.
    ''' </summary>
    Dim intHighlightDays As Integer
    Dim strReportName As String = "Service Order Schedule"
    ''' <summary>
    ''' Each view is shared by every group, and its RowFilter is overwritten per group, so a
    ''' subreport reads whatever filter was applied last.
    ''' </summary>
    Dim dvwNotes As DataView
    Dim dvwUDFs As DataView
    Dim dvwHolidays As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Properties "
    Public WriteOnly Property HighlightDays() As Integer
        Set(ByVal Value As Integer)
            intHighlightDays = Value
        End Set
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Public WriteOnly Property SubReportData_Notes() As DataView
        Set(ByVal Value As DataView)
            dvwNotes = Value
        End Set
    End Property
    Public WriteOnly Property SubReportData_UDFs() As DataView
        Set(ByVal Value As DataView)
            dvwUDFs = Value
        End Set
    End Property
    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            dvwHolidays = Value
        End Set
    End Property

#End Region

#Region " Page Functions "
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' The title is taken from the category text box, so it shows the category value bound
            ' when the page header formats.
            lblReportTitle.Text = txtCategoryDescription.Value & " Schedule"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            If intFooter > 0 And Detail.Visible = True Then
                Me.lblFooterLabel2.Text = "* Indicates item changed within " & intHighlightDays.ToString & " day(s)"
                Me.lblFooterLabel2.Visible = True
            End If
            Me.lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint from the page-number and page-count text boxes rather than in
            ' Format.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptServiceOrderSchedule_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.txtSOStartTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtSOEndTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong

            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            Me.lblGroup.Text = TELLERASettings.GroupTitleSingular

            ' Hiding these with Detail keeps a summary-only run from printing per-order UDFs and
            ' notes.
            Me.SubReport_UDFs.Visible = Me.Detail.Visible
            Me.SubReport_Notes.Visible = Me.Detail.Visible
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Group Functions "
    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateHeading.Format
        Try
            ' The bookmark nests the date under its category, e.g. category "Rooms" gives "Rooms\"
            ' followed by the booking date text.
            Me.DateHeading.AddBookmark(Me.txtCategoryDescription.Text & "\" & Me.txtBookingDate.Text)

            If dvwHolidays Is Nothing = False Then
                ' Only holiday rows for this booking date with BuildingID -1 match; with no view
                ' assigned or no match, the subreport is removed and its height set to 0 so it
                ' leaves no gap.
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND BuildingID = -1"
                If dvwHolidays.Count <> 0 Then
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
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCategory_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCategory.Format
        Try
            Me.ghCategory.AddBookmark(Me.txtCategoryDescription.Text)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghSOID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghSOID.Format
        Try
            Me.intSOID = CInt(Me.txtSOID.Value)
            Me.intBookingID = CInt(Me.txtBookingID.Value)

            ' The UDF view must be assigned before the run; e.g. SOID 42 gives the filter "SOID =
            ' 42", and the subreport is built only when rows remain.
            dvwUDFs.RowFilter = "SOID = " & intSOID.ToString
            If dvwUDFs.Count > 0 Then
                Me.SubReport_UDFs.Report = New rptServiceOrderSchedule_UDFs
                Me.SubReport_UDFs.Report.DataSource = dvwUDFs
            Else
                Me.SubReport_UDFs.Report = Nothing
                Me.SubReport_UDFs.Height = 0
            End If

            ' The notes subreport is attached whenever a notes category is configured, even if the
            ' booking filter leaves no rows.
            If TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                Me.SubReport_Notes.Report = New rptServiceOrderSchedule_Notes

                dvwNotes.RowFilter = "BookingID = " & Me.intBookingID.ToString
                Me.SubReport_Notes.Report.DataSource = dvwNotes
            Else
                Me.SubReport_Notes.Report = Nothing
                Me.SubReport_Notes.Height = 0
            End If

            ' Stacks notes directly under the UDFs; when the UDFs are collapsed to height 0, the
            ' notes start at the UDF top.
            Me.SubReport_Notes.Top = Me.SubReport_UDFs.Top + Me.SubReport_UDFs.Height
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
