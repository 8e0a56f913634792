' Builds a printable service order schedule that groups rows by category, booking date and service
' order, optionally showing prices, holidays, user-defined fields and notes. Callers set the
' write-only properties and data views before the report runs, and ReportStart then applies them
' to the controls. As each service order group formats, ghSOID_Format reads the order's IDs and
' currency. It then filters the shared UDF and notes views to that order and attaches the matching
' sub-reports. DateHeading_Format does the same for holidays on each date, and Detail_Format
' records highlighted rows so the page footer can show its legend.
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptServiceOrderScheduleDetail
       Inherits DataDynamics.ActiveReports.ActiveReport
	Private intSOID As Integer
	Private intBookingID As Integer
	''' <summary>
	''' Set to 1 by the first detail row marked "*" and never cleared, so the footer legend appears
	''' on that page and every later page.
	''' </summary>
	Private intFooter As Integer
	Private intHighlightDays As Integer
	Private strReportName As String = "Service Order Schedule"
	Private blnDisplayPricing As Boolean
       ''' <summary>
       ''' These views are filtered in place through RowFilter by the group handlers and handed to
       ''' sub-reports directly, not copied per group.
       ''' </summary>
       Private dvwNotes As DataView
       Private dvwUDFs As DataView
       Private dvwHolidays As DataView
       ''' <summary>
       ''' Overwritten from the Symbol and TrailingSymbol fields of each service order group in
       ''' ghSOID_Format.
       ''' </summary>
       Private _CurrencySymbol As String
       Private _TrailingSymbol As Boolean

       Public WriteOnly Property HighlightDays() As Integer
           Set(ByVal Value As Integer)
               intHighlightDays = Value
           End Set
       End Property
       Public WriteOnly Property DisplayPricing() As Boolean
           Set(ByVal Value As Boolean)
               blnDisplayPricing = Value
           End Set
       End Property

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
       Public Property CurrencySymbol() As String
           Get
               Return _CurrencySymbol
           End Get
           Set(ByVal value As String)
               _CurrencySymbol = value
           End Set
       End Property
       Public Property TrailingSymbol() As Boolean
           Get
               Return _TrailingSymbol
           End Get
           Set(ByVal value As Boolean)
               _TrailingSymbol = value
           End Set
       End Property
     
       Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
           Try
               lblReportTitle.Text = txtCategoryDescription.Value & " Schedule"

           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub
       Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
           Try
               ' The legend needs both a highlighted row already formatted and a visible Detail
               ' section. With intHighlightDays = 3 it reads "within 3 day(s)".
               If intFooter > 0 And Detail.Visible Then
                   lblFooterLabel2.Text = "* Indicates item changed within " & intHighlightDays.ToString & " day(s)"
                   lblFooterLabel2.Visible = True
               End If
               lblReportFooterDate.Text = GetReportFooterDate()
           Catch ex As Exception

               ErrorHandler(ex)
           End Try
       End Sub
       Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
           Try
               ' Composed from the two page-number text boxes when the footer prints rather than
               ' when it formats.
               lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub
       ''' <summary>
       ''' Runs once before any data is read, so DisplayPricing and the other write-only properties
       ''' must be set before the report is run.
       ''' </summary>
       Private Sub rptServiceOrderScheduleDetail_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
           Try
               txtSOStartTime.OutputFormat = TELLERAUser.FormatTime
               txtSOEndTime.OutputFormat = TELLERAUser.FormatTime
               txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong

               lblCompanyName.Text = TELLERASettings.CompanyName
               lblGroup.Text = TELLERASettings.GroupTitleSingular
               If blnDisplayPricing Then
                   lblUnitPrice.Visible = True
                   lblAmount.Visible = True
                   txtUnitPrice.Visible = True
                   txtAmount.Visible = True
                   gfSOID1.Visible = True
               Else
                   lblUnitPrice.Visible = False
                   lblAmount.Visible = False
                   txtUnitPrice.Visible = False
                   txtAmount.Visible = False
                   gfSOID1.Visible = False
               End If
               ' The service order group sections and both sub-reports follow Detail's visibility,
               ' so hiding Detail collapses the whole per-order breakdown.
               ghSOID1.Visible = Detail.Visible
               gfSOID.Visible = Detail.Visible
               SubReport_UDFs.Visible = Detail.Visible
               SubReport_Notes.Visible = Detail.Visible
               lblTELLERA.Text = DataAccessComponent.TELLERAProduct
           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub

       Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As EventArgs) Handles DateHeading.Format
           Try

               ' The "category\date" path nests this bookmark under the category bookmark added in
               ' ghCategory_Format.
               DateHeading.AddBookmark(txtCategoryDescription.Text & "\" & txtBookingDate.Text)
               If Not dvwHolidays Is Nothing Then
                   ' Matches holidays on the current BookingDate, compared as its string form, and
                   ' keeps only rows whose BuildingID is -1.
                   dvwHolidays.RowFilter = "Date = '" & Fields("BookingDate").Value & "' AND BuildingID = -1"
                   If Not dvwHolidays.Count = 0 Then
					subHolidays.Report = New rptHolidays
					subHolidays.Report.DataSource = dvwHolidays
				Else
					' With no matching holiday the sub-report is removed and its height zeroed so
					' the date heading leaves no blank gap.
					Me.subHolidays.Report = Nothing
                       Me.subHolidays.Height = 0
                   End If
               Else
                   Me.subHolidays.Report = Nothing
                   Me.subHolidays.Height = 0
               End If
               
           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub
       Private Sub ghCategory_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghCategory.Format
           Try
               ghCategory.AddBookmark(txtCategoryDescription.Text)

           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub
       Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
           Try
               txtQuantity.Text = TrimDecimal(txtQuantity.Text)
               ' The "*" marker is what turns on the footer legend in PageFooter_Format.
               If txtHighlight.Value = "*" Then intFooter = 1
           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub
       Private Sub ghSOID_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghSOID.Format

           Try
               ' CInt throws on a null field value, which sends control to ErrorHandler and skips
               ' the currency and sub-report setup for this group.
               intSOID = CInt(txtSOID.Value)
               intBookingID = CInt(txtBookingID.Value)
               CurrencySymbol = CStr(Me.Fields("Symbol").Value)
               TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)
               ' The format is recomputed for every order, so orders in different currencies each
               ' print with their own symbol and placement.
               txtUnitPrice.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
               txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
               txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)

               ' The filter uses the current order's ID. For example, SOID 42 gives "SOID = 42",
               ' and the UDF sub-report is attached only if rows remain.
               dvwUDFs.RowFilter = "SOID = " & intSOID.ToString
               If dvwUDFs.Count > 0 Then
                   Me.SubReport_UDFs.Report = New rptServiceOrderSchedule_UDFs
                   Me.SubReport_UDFs.Report.DataSource = dvwUDFs
               Else
                   Me.SubReport_UDFs.Report = Nothing
                   Me.SubReport_UDFs.Height = 0
               End If

               ' Notes appear only when a notes category is configured above zero. They are
               ' filtered by booking ID and attached even when no note row matches.
               If TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                   Me.SubReport_Notes.Report = New rptServiceOrderSchedule_Notes
                   dvwNotes.RowFilter = "BookingID = " & intBookingID.ToString
                   Me.SubReport_Notes.Report.DataSource = dvwNotes
               Else
                   Me.SubReport_Notes.Report = Nothing
                   Me.SubReport_Notes.Height = 0
               End If
               ' Stacks the notes directly under the UDFs. When the UDF sub-report was collapsed
               ' to height 0, the notes move up to its top.
               Me.SubReport_Notes.Top = SubReport_UDFs.Top + SubReport_UDFs.Height
           Catch ex As Exception
               ErrorHandler(ex)
           End Try
       End Sub

   End Class
