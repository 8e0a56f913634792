''' <summary>
''' The Summary format of the billing worksheet: one line per reservation of the summary view
''' (ReservationID, SubTotal, Calculations, Deposits, GrandTotal) and the grand total of all
''' reservations at the end.
''' </summary>
Public Class rptBillingWorksheetSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Field initializers run before the constructor body, so this text is already set when
    ''' InitializeComponent uses it for the title label.
    ''' </summary>
    Private strReportName As String = "Billing Worksheet"
    ''' <summary>
    ''' The caller sets the symbol and TrailingSymbol before the report runs. ReportStart turns them
    ''' into the output format of every money box.
    ''' </summary>
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

    Public Sub New()

        ' This call is required by the ActiveReports Designer.
        InitializeComponent()

    End Sub

#Region " Properties "
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal Value As String)
            _CurrencySymbol = Value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal Value As Boolean)
            _TrailingSymbol = Value
        End Set
    End Property
#End Region

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The five columns are each 1.5 wide, starting at 0, 1.5, 3.0, 4.5 and 6.0. Together they fill
    ''' the 7.5 PrintWidth.
    ''' </summary>
    Private lblReportTitle, lblReservationID, lblSubTotal, lblCalculations, lblDeposits, lblGrandTotal As DataDynamics.ActiveReports.Label
    Private txtReservationID, txtSubTotal, txtCalculations, txtDeposits, txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Private lblTotal, lblTELLERA, lblReportFooterDate As DataDynamics.ActiveReports.Label
    Private txtGrandTotalTotal As DataDynamics.ActiveReports.TextBox

    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter

        Me.lblReportTitle = NewLabel("lblReportTitle", strReportName, 0.0!, 0.0!, 7.5!)
        Me.lblReservationID = NewLabel("lblReservationID", "Reservation", 0.0!, 0.3!, 1.5!)
        Me.lblSubTotal = NewLabel("lblSubTotal", "Subtotal", 1.5!, 0.3!, 1.5!)
        Me.lblCalculations = NewLabel("lblCalculations", "Calculations", 3.0!, 0.3!, 1.5!)
        Me.lblDeposits = NewLabel("lblDeposits", "Deposits", 4.5!, 0.3!, 1.5!)
        Me.lblGrandTotal = NewLabel("lblGrandTotal", "Grand Total", 6.0!, 0.3!, 1.5!)
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblReportTitle, Me.lblReservationID, Me.lblSubTotal, Me.lblCalculations, Me.lblDeposits, Me.lblGrandTotal})
        Me.PageHeader.Height = 0.55!
        Me.PageHeader.Name = "PageHeader"

        Me.txtReservationID = NewTextBox("txtReservationID", "ReservationID", 0.0!, 1.5!)
        Me.txtSubTotal = NewTextBox("txtSubTotal", "SubTotal", 1.5!, 1.5!)
        Me.txtCalculations = NewTextBox("txtCalculations", "Calculations", 3.0!, 1.5!)
        Me.txtDeposits = NewTextBox("txtDeposits", "Deposits", 4.5!, 1.5!)
        Me.txtGrandTotal = NewTextBox("txtGrandTotal", "GrandTotal", 6.0!, 1.5!)
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReservationID, Me.txtSubTotal, Me.txtCalculations, Me.txtDeposits, Me.txtGrandTotal})
        Me.Detail.Height = 0.2!
        Me.Detail.Name = "Detail"

        Me.lblTotal = NewLabel("lblTotal", "Grand Total", 4.5!, 0.05!, 1.5!)
        Me.txtGrandTotalTotal = NewTextBox("txtGrandTotalTotal", "GrandTotal", 6.0!, 1.5!)
        Me.txtGrandTotalTotal.Top = 0.05!
        Me.txtGrandTotalTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTotal, Me.txtGrandTotalTotal})
        Me.ReportFooter.Height = 0.3!
        Me.ReportFooter.Name = "ReportFooter"

        Me.lblTELLERA = NewLabel("lblTELLERA", String.Empty, 0.0!, 0.05!, 3.0!)
        Me.lblReportFooterDate = NewLabel("lblReportFooterDate", String.Empty, 4.5!, 0.05!, 3.0!)
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTELLERA, Me.lblReportFooterDate})
        Me.PageFooter.Height = 0.3!
        Me.PageFooter.Name = "PageFooter"

        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.ReportFooter)
        Me.Sections.Add(Me.PageFooter)
    End Sub

    ''' <summary>
    ''' Every label shares the 0.2 height used by the detail row, so headers line up with the values
    ''' beneath them.
    ''' </summary>
    Private Shared Function NewLabel(ByVal strName As String, ByVal strText As String, ByVal sngLeft As Single, ByVal sngTop As Single, ByVal sngWidth As Single) As DataDynamics.ActiveReports.Label
        Dim lbl As New DataDynamics.ActiveReports.Label
        lbl.Name = strName
        lbl.Text = strText
        lbl.Left = sngLeft
        lbl.Top = sngTop
        lbl.Width = sngWidth
        lbl.Height = 0.2!
        Return lbl
    End Function

    ''' <summary>
    ''' Top is left at its default, so detail boxes sit at the top of their section. The footer
    ''' total sets its own Top after creation.
    ''' </summary>
    Private Shared Function NewTextBox(ByVal strName As String, ByVal strDataField As String, ByVal sngLeft As Single, ByVal sngWidth As Single) As DataDynamics.ActiveReports.TextBox
        Dim txt As New DataDynamics.ActiveReports.TextBox
        txt.Name = strName
        txt.DataField = strDataField
        txt.Left = sngLeft
        txt.Width = sngWidth
        txt.Height = 0.2!
        Return txt
    End Function

    ''' <summary>
    ''' ReportStart fires before any section is formatted, so every money box has its currency
    ''' format before the first row prints, including the report-footer total.
    ''' </summary>
    Private Sub rptBillingWorksheetSummary_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            'Apply the currency format for the localized data
            txtSubTotal.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            txtCalculations.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            txtDeposits.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            txtGrandTotal.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            txtGrandTotalTotal.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Format fires for each page footer, so the footer date is recomputed on every page.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
