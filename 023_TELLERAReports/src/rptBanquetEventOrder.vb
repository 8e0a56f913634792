' Builds a banquet event order for each booking with ActiveReports. Report start and page events
' apply the user's date and time formats, caption text from settings, and which controls are
' visible. Each detail record filters the caller's detail view down to its booking and passes the
' rows to one subreport, or to two column subreports. Group-header events then move the address
' and booking-info fields so that empty or tall values leave no gaps or overlaps. Callers set
' SubReportData, TwoColumns, TempConnection and the pricing and UDF flags before the report runs,
' because Detail_Format reads all of them.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptBanquetEventOrder

    ''' <summary>
    ''' Holds the BookingID of the detail record being formatted. It is used only to build row
    ''' filters.
    ''' </summary>
    Private intBookingID As Integer
    Private strReportName As String = "Banquet Event Order"
    ''' <summary>
    ''' The caller's view. In single-column mode its RowFilter is overwritten for each record, so
    ''' after a run it stays filtered to the last booking.
    ''' </summary>
    Private dvwDetails As DataView
    ''' <summary>
    ''' Defaults to False, which hides pricing unless a caller sets it.
    ''' </summary>
    Private blnDisplayPricing As Boolean
    Private blnShowUDFs As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Public Properties "

    Public WriteOnly Property DisplayPricing() As Boolean
        Set(ByVal Value As Boolean)
            blnDisplayPricing = Value
        End Set
    End Property

    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public WriteOnly Property SubReportData() As DataView
        Set(ByVal Value As DataView)
            dvwDetails = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Read both at ReportStart and in each Detail_Format, so it must not change while the report
    ''' runs.
    ''' </summary>
    Public Property TwoColumns As Boolean
    ''' <summary>
    ''' Handed to every subreport instance. It is not opened or closed here.
    ''' </summary>
    Public Property TempConnection As SqlClient.SqlConnection

#End Region

#Region " Page Header Events "

    ''' <summary>
    ''' Runs for every page header. The four price captions are only ever hidden here, never shown
    ''' again, so their visible state otherwise comes from the designer.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular

            '9/6/2012 added
            If blnDisplayPricing = False Then
                lblUnitPrice.Visible = False
                lblAmount.Visible = False
                lblUnitPrice1.Visible = False
                lblAmount1.Visible = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Page Footer Events "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number textboxes into one caption, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Report Events "

    Private Sub rptBanquetEventOrder_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Formats are applied once, before any section is formatted.
            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular

            lblPONumber.Text = Variables.TELLERASettings.PONumberTitle & ":"
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
            lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"
            lblSalesPerson.Text = Variables.TELLERASettings.SalespersonTitle & ":"

            ' When TwoColumns is False, nothing here changes, so the designer's visibility for the
            ' single details label and subreport stands.
            If TwoColumns Then
                lblDetails.Visible = False
                lblDetailsColumn1.Visible = True
                lblDetailsColumn2.Visible = True
                subDetails.Visible = False
                subDetailsColumn1.Visible = True
                subDetailsColumn2.Visible = True
            End If
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Detail Events "

#Region " Detail Format "

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' CInt fails on a null BookingID. ErrorHandler then catches the error, and this
            ' record's subreports are left unassigned.
            intBookingID = CInt(Fields("BookingID").Value)

            If Not TwoColumns Then

                ' A fresh subreport is created per record so that each booking carries its own
                ' currency settings.
                Dim r As New rptBanquetEventOrderDetails
                r.TempConnection = TempConnection
                r.DisplayPricing = blnDisplayPricing
                r.ShowUDFs = blnShowUDFs

                ' For booking 42 the filter is "BookingID = 42". The same view object then becomes
                ' the subreport's DataSource.
                dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString

                ' Currency settings come from the first matching row only. When MultipleCurrencies
                ' is 0, that row's symbol and trailing flag apply to the whole subreport. With no
                ' matching rows, the subreport keeps its defaults.
                If dvwDetails.Count > 0 Then
                    r.MultipleCurrencies = CBool(dvwDetails(0)("MultipleCurrencies"))
                    If dvwDetails(0)("MultipleCurrencies") = 0 Then
                        r.CurrencySymbol = CStr(dvwDetails(0)("Symbol"))
                        r.TrailingSymbol = CBool(dvwDetails(0)("TrailingSymbol"))
                    End If

                End If


                subDetails.Report = r
                subDetails.Report.DataSource = dvwDetails
            Else

                Dim r As New rptBanquetEventOrderDetails_Columns
                Dim r2 As New rptBanquetEventOrderDetails_Columns
                ' Each column gets its own view over the same table, so the two different filters
                ' can exist at once. Sharing one view would leave both subreports showing
                ' whichever filter was set last. The sort is copied so row order matches
                ' single-column mode.
                Dim CopyView As New DataView(dvwDetails.Table)
                Dim CopyView2 As New DataView(dvwDetails.Table)

                r.TempConnection = TempConnection
                r2.TempConnection = TempConnection
                CopyView.Sort = dvwDetails.Sort
                CopyView2.Sort = dvwDetails.Sort
                'identify details that will display in first column
                r.DisplayPricing = blnDisplayPricing
                r.ShowUDFs = blnShowUDFs

                'identify details that will display in second column
                r2.DisplayPricing = blnDisplayPricing
                r2.ShowUDFs = blnShowUDFs

                ' For booking 42 this gives "BookingID = 42 AND BEOColumn = 1". Rows with any
                ' other BEOColumn value appear in neither column.
                CopyView.RowFilter = "BookingID = " & intBookingID.ToString & " AND BEOColumn = 1"

                If CopyView.Count > 0 Then
                    r.MultipleCurrencies = CBool(CopyView(0)("MultipleCurrencies"))
                    If CopyView(0)("MultipleCurrencies") = 0 Then
                        r.CurrencySymbol = CStr(CopyView(0)("Symbol"))
                        r.TrailingSymbol = CBool(CopyView(0)("TrailingSymbol"))
                    End If
                End If

                subDetailsColumn1.Report = r
                subDetailsColumn1.Report.DataSource = CopyView

                ' The second column is filtered and configured on its own, so its currency
                ' settings come from its own first row, not from column 1.
                CopyView2.RowFilter = "BookingID = " & intBookingID.ToString & " AND BEOColumn = 2"
                If CopyView2.Count > 0 Then
                    r2.MultipleCurrencies = CBool(CopyView2(0)("MultipleCurrencies"))
                    If CopyView2(0)("MultipleCurrencies") = 0 Then
                        r2.CurrencySymbol = CStr(CopyView2(0)("Symbol"))
                        r2.TrailingSymbol = CBool(CopyView2(0)("TrailingSymbol"))
                    End If
                End If

                subDetailsColumn2.Report = r2
                subDetailsColumn2.Report.DataSource = CopyView2

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region " Group Header Events "
    ''' <summary>
    ''' Runs after the fields have taken their content height and stacks the booking-info rows
    ''' downward. Each text box sits under the text box above it, and its label is aligned with it.
    ''' If the label would overlap the label above, both are pushed down to that label's bottom. For
    ''' example, with billing reference Top 1.0 and Height 0.4, status goes to 1.4. If
    ''' lblBillingReference ends at 1.5, label and text both move to 1.5. When the billing reference
    ''' is empty, the designer positions are kept.
    ''' </summary>
    Private Sub ghBookingID_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingID.BeforePrint
        Try
            If Not txtBillingReference.Text = String.Empty Then
                ' Caps a long billing reference at 0.4 so it cannot push the rows below too far
                ' down.
                If txtBillingReference.Height > 0.4 Then
                    txtBillingReference.Height = 0.4!
                End If

                txtStatus.Top = txtBillingReference.Top + txtBillingReference.Height
                lblStatus.Top = txtStatus.Top
                If lblStatus.Top < lblBillingReference.Top + lblBillingReference.Height Then
                    lblStatus.Top = lblBillingReference.Top + lblBillingReference.Height
                    txtStatus.Top = lblStatus.Top
                End If

                txtEventCoordinator.Top = txtStatus.Top + txtStatus.Height
                lblEventCoordinator.Top = txtEventCoordinator.Top
                If lblEventCoordinator.Top < lblStatus.Top + lblStatus.Height Then
                    lblEventCoordinator.Top = lblStatus.Top + lblStatus.Height
                    txtEventCoordinator.Top = lblEventCoordinator.Top
                End If

                txtSalesPerson.Top = txtEventCoordinator.Top + txtEventCoordinator.Height
                lblSalesPerson.Top = txtSalesPerson.Top
                If lblSalesPerson.Top < lblEventCoordinator.Top + lblEventCoordinator.Height Then
                    lblSalesPerson.Top = lblEventCoordinator.Top + lblEventCoordinator.Height
                    txtSalesPerson.Top = lblSalesPerson.Top
                End If

                txtEventType.Top = txtSalesPerson.Top + txtSalesPerson.Height
                lblEventType.Top = txtEventType.Top
                If lblEventType.Top < lblSalesPerson.Top + lblSalesPerson.Height Then
                    lblEventType.Top = lblSalesPerson.Top + lblSalesPerson.Height
                    txtEventType.Top = lblEventType.Top
                End If

                txtSetupType.Top = txtEventType.Top + txtEventType.Height
                lblSetupType.Top = txtSetupType.Top
                If lblSetupType.Top < lblEventType.Top + lblEventType.Height Then
                    lblSetupType.Top = lblEventType.Top + lblEventType.Height
                    txtSetupType.Top = lblSetupType.Top
                End If
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The same controls are reused for every booking, so visibility and the Address3 and Address4
    ''' positions are reset before each group is formatted.
    ''' </summary>
    Private Sub ghBookingID_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghBookingID.Format
        Try
            txtAddress2.Visible = True
            txtAddress3.Visible = True
            txtAddress3.Top = 1.2!
            txtAddress4.Top = 1.4!

            ' If Address2 is empty, Address4 moves up to 1.2 and Address3 takes Address2's slot.
            If txtAddress2.Text = String.Empty Then
                txtAddress2.Visible = False
                txtAddress4.Top = txtAddress3.Top
                txtAddress3.Top = txtAddress2.Top
            End If

            ' This check runs after the move above. If Address3 is also empty, Address4 takes
            ' Address3's current Top: Address2's slot when both are empty, or 1.2 when only
            ' Address3 is empty.
            If txtAddress3.Text = String.Empty Then
                txtAddress3.Visible = False
                txtAddress4.Top = txtAddress3.Top
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
