' Builds the service order form through ActiveReports events. ReportStart applies user time and
' date formats, settings-driven captions, pricing visibility and the footer message. Each ghSOID
' group header sets currency formats from that order's fields, filters the DataViews the caller
' supplied to the current order or booking, and binds them to new subreports stacked one under
' another. Detail rows set intFooter when a row is highlighted; the page footer reads it to show
' the change legend, and the next group header clears it. Callers set the write-only properties
' before the report runs, because these events read them.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Configuration

Partial Public Class rptServiceOrderForm
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Try
            ' The title is rebuilt on every page from the category description field, so it
            ' follows the service order printed on that page.
            lblReportTitle.Text = txtCategoryDescription.Value & " Service Order"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            ' intFooter is raised by Detail_Format and cleared in ghSOID_Format, so the legend
            ' shows only while the current order has a row marked "*". ghSOID_Format also hides
            ' the label again.
            If intFooter > 0 And Detail.Visible = True Then
                lblFooterLabel2.Text = "* Indicates item changed within " & intHighlightDays.ToString & " day(s)"
                lblFooterLabel2.Visible = True
            End If

            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This is set in BeforePrint rather than Format and copies the two page-count text
            ' boxes as they stand when the footer prints.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptServiceOrderForm_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            ' These user formats are applied once, before any section formats, and hold for every
            ' row.
            Me.txtSOStartTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtSOEndTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtTimeEventStart.OutputFormat = TELLERAUser.FormatTime
            Me.txtTimeEventEnd.OutputFormat = TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = TELLERAUser.FormatDateShortPlusDay

            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            Me.lblGroup.Text = TELLERASettings.GroupTitleSingular
            Me.lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
            Me.lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
            Me.lblEventCoordinator.Text = TELLERASettings.EventCoordinatorTitle & ":"


            ' Any nonzero value shows the price columns. Zero also hides the total block and moves
            ' the footer message up to the total label's position, so no blank gap is left where
            ' the total would be.
            If intDisplayPricing <> 0 Then
                Me.lblUnitPrice.Visible = True
                Me.lblAmount.Visible = True
                Me.txtUnitPrice.Visible = True
                Me.txtAmount.Visible = True
            Else
                Me.lblUnitPrice.Visible = False
                Me.lblAmount.Visible = False
                Me.txtUnitPrice.Visible = False
                Me.txtAmount.Visible = False
                Me.lblTotal.Visible = False
                Me.linTotal.Visible = False
                Me.txtTotal.Visible = False
                Me.txtFooterMessage.Top = lblTotal.Top
            End If

            lblTELLERA.Text = TELLERAProduct

            ' The message is loaded through TempConnection, so that property must be set whenever
            ' FooterMessageID is nonzero. Zero leaves the footer message empty.
            If intFooterMessageID <> 0 Then
                Dim _msg As New Message
                _msg.Load(intFooterMessageID, TempConnection)
                txtFooterMessage.Text = _msg.Message

            Else
                txtFooterMessage.Text = String.Empty
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' The same text box is reused for every detail row. A bold font set for a package row
            ' would carry over to the rows after it, so non-package rows reset it to Regular. A
            ' null Package value fails CBool and is passed to ErrorHandler.
            If CBool(Fields("Package").Value) = True Then
                Me.txtResourceDescription.Font = New System.Drawing.Font(Me.txtResourceDescription.Font, System.Drawing.FontStyle.Bold)
            Else
                If txtResourceDescription.Font.Bold = True Then
                    Me.txtResourceDescription.Font = New System.Drawing.Font(Me.txtResourceDescription.Font, System.Drawing.FontStyle.Regular)
                End If
            End If

            ' This flags the page footer to show the "changed within N day(s)" legend.
            If txtHighlight.Value = "*" Then
                intFooter = 1
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghSOID_Format(sender As Object, e As EventArgs) Handles ghSOID.Format
        Try
            ' The IDs captured from each order's header drive the subreport filters below: UDFs
            ' and comments filter on SOID, notes and activities on BookingID.
            intSOID = CInt(Me.txtSOID.Value)
            intBookingID = CInt(Me.txtBookingID.Value)

            ' Currency comes from each order's own fields, so orders in different currencies
            ' format correctly. The setters overwrite any CurrencySymbol or TrailingSymbol the
            ' caller set.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)
            Me.txtUnitPrice.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            Me.txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            Me.txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            
            ' The filter is written onto the DataView the caller passed in, so each group replaces
            ' the previous order's filter. A new subreport instance is created for each group.
            dvwUDFs.RowFilter = "SOID = " & intSOID.ToString

            Me.SubReport_UDFs.Report = New rptServiceOrderForm_UDFs
            Me.SubReport_UDFs.Report.DataSource = dvwUDFs

            ' The notes subreport appears only when a notes category is configured; otherwise it
            ' is hidden and left unfiltered.
            If TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                Me.SubReport_Notes.Visible = True
                Me.SubReport_Notes.Report = New rptServiceOrderForm_Notes

                dvwNotes.RowFilter = "BookingID = " & intBookingID.ToString
                Me.SubReport_Notes.Report.DataSource = dvwNotes
            Else
                Me.SubReport_Notes.Visible = False
            End If

            Me.SubReport_Comments.Report = New rptServiceOrderForm_Comments
            dvwComments.RowFilter = "SOID = " & intSOID.ToString
            Me.SubReport_Comments.Report.DataSource = dvwComments

            If TELLERASettings.ServiceOrderFormsIncludeActivities = True Then
                Me.SubReport_Activities.Report = New rptServiceOrderForm_Activity
                dvwActivities.RowFilter = "BookingID = " & intBookingID.ToString
                Me.SubReport_Activities.Report.DataSource = dvwActivities
                Me.SubReport_Activities.Visible = True
            Else
                Me.SubReport_Activities.Visible = False
            End If

            ' Each subreport starts where the previous one ends (top plus height). A hidden
            ' subreport's designed height still counts in this sum. SizeToFit then resizes the
            ' header to the stacked content.
            Me.SubReport_Notes.Top = CType(SubReport_UDFs.Top + SubReport_UDFs.Height, Single)
            Me.SubReport_Comments.Top = CType(SubReport_Notes.Top + SubReport_Notes.Height, Single)
            Me.SubReport_Activities.Top = CType(SubReport_Comments.Top + SubReport_Comments.Height, Single)
            Me.ghSOID.SizeToFit()
            Me.lblFooterLabel2.Visible = False
            intFooter = 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghSOID1_Format(sender As Object, e As EventArgs) Handles ghSOID1.Format
        Try
            ' The header may shrink only on page 1. On later pages it keeps its designed height.
            Me.ghSOID1.CanShrink = (Me.PageNumber = 1)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#Region " Properties "

    ''' <summary>
    ''' Any nonzero value shows pricing. It is read once, in ReportStart.
    ''' </summary>
    Public WriteOnly Property DisplayPricing() As Integer
        Set(ByVal value As Integer)
            intDisplayPricing = value
        End Set
    End Property

    ''' <summary>
    ''' This is used only as the number shown in the footer legend text.
    ''' </summary>
    Public WriteOnly Property HighlightDays() As Integer
        Set(ByVal value As Integer)
            intHighlightDays = value
        End Set
    End Property


    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' These four views are stored by reference, so the per-group RowFilter changes made in
    ''' ghSOID_Format also change the caller's DataView objects.
    ''' </summary>
    Public WriteOnly Property SubReportData_Notes() As DataView
        Set(ByVal value As DataView)
            dvwNotes = value
        End Set
    End Property

    Public WriteOnly Property SubReportData_Comments() As DataView
        Set(ByVal value As DataView)
            dvwComments = value
        End Set
    End Property

    Public WriteOnly Property SubReportData_Activities() As DataView
        Set(ByVal value As DataView)
            dvwActivities = value
        End Set
    End Property

    Public WriteOnly Property SubReportData_UDFs() As DataView
        Set(ByVal value As DataView)
            dvwUDFs = value
        End Set
    End Property

    Public WriteOnly Property FooterMessageID() As Integer
        Set(value As Integer)
            intFooterMessageID = value
        End Set
    End Property

    ''' <summary>
    ''' ghSOID_Format reassigns this on every group from the Symbol field.
    ''' </summary>
    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(value As String)
            _CurrencySymbol = value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property

    ''' <summary>
    ''' This connection is used only to load the footer message in ReportStart.
    ''' </summary>
    Public Property TempConnection() As System.Data.SqlClient.SqlConnection
        Get
            Return _TempConnection
        End Get
        Set(value As System.Data.SqlClient.SqlConnection)
            _TempConnection = value
        End Set
    End Property

#End Region

End Class
