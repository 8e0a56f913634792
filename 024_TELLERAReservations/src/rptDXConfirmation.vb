Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

''' <summary>
''' Provides functionality for creating DevExpress Confirmation
''' </summary>
Public Class rptDXConfirmation

#Region "Properties"

    Public WriteOnly Property DetailHTML() As String
        Set(ByVal value As String)
            txtHTMLDetail.Html = value
        End Set
    End Property

    Public WriteOnly Property Department() As String
        Set(ByVal value As String)
            txtDepartment.Text = value
        End Set
    End Property

    Public Property ConfirmationTitle As String
        Get
            Return lblReportTitle.Text
        End Get
        Set(value As String)
            lblReportTitle.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Get and set the reservation id
    ''' </summary>
    ''' <value>A value identifying the reservation id</value>
    ''' <returns>ReservationID</returns>
    Private _ReservationID As Integer
    Public Property ReservationID() As Integer
        Get
            Return _ReservationID
        End Get
        Set(ByVal Value As Integer)
            _ReservationID = Value
        End Set
    End Property

    ''' <summary>
    ''' Get and set the invoice boolean value
    ''' </summary>
    ''' <value>A value indicating if the confirmation will be invoice industry terms</value>
    ''' <returns>true or false</returns>
    Private _Invoice As Boolean
    Public Property Invoice() As Boolean
        Get
            Return _Invoice
        End Get
        Set(ByVal Value As Boolean)
            _Invoice = Value
        End Set
    End Property

    Private _InvoiceReprint As Boolean
    Public Property InvoiceReprint() As Boolean
        Get
            Return _InvoiceReprint
        End Get
        Set(ByVal Value As Boolean)
            _InvoiceReprint = Value
        End Set
    End Property

    ''' <summary>
    ''' Get and set the show reservation status boolean value
    ''' </summary>
    ''' <value>A value indicating if the reservation status description will be shown</value>
    ''' <returns>true or false</returns>
    Private _ShowReservationStatus As Boolean
    Public Property ShowReservationStatus() As Boolean
        Get
            Return _ShowReservationStatus
        End Get
        Set(ByVal Value As Boolean)
            _ShowReservationStatus = Value
        End Set
    End Property

    ''' <summary>
    ''' Get and set the suppress pricing value
    ''' </summary>
    ''' <value>A value identifying whether pricing is supressed</value>
    ''' <returns>True or False</returns>
    Private _SuppressPricing As Boolean
    Public Property SuppressPricing() As Boolean
        Get
            Return _SuppressPricing
        End Get
        Set(ByVal Value As Boolean)
            _SuppressPricing = Value
        End Set
    End Property

    ''' <summary>
    ''' Get and set the invoice date
    ''' </summary>
    ''' <value>A value identifying the current invoice date</value>
    ''' <returns>Invoice Date</returns>
    Private _InvoiceDate As Date
    Public Property InvoiceDate() As Date
        Get
            Return _InvoiceDate
        End Get
        Set(ByVal Value As Date)
            _InvoiceDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Get and set the due date
    ''' </summary>
    ''' <value>A value identifying the payment due date</value>
    ''' <returns>Due Date</returns>
    Private _DueDate As Date
    Public Property DueDate() As Date
        Get
            Return _DueDate
        End Get
        Set(ByVal Value As Date)
            _DueDate = Value
        End Set
    End Property

    Private _EmailAddress As String
    Public Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal Value As String)
            _EmailAddress = Value
        End Set
    End Property

    Private _Voided As Boolean
    Public Property Voided() As Boolean
        Get
            Return _Voided
        End Get
        Set(ByVal Value As Boolean)
            _Voided = Value
        End Set
    End Property

    ''' <summary>
    ''' This maps directly to the group header band, so it can be read back after printing.
    ''' </summary>
    Public Property RepeatHeader As Boolean
        Get
            Return ghReservationID.RepeatEveryPage
        End Get
        Set(value As Boolean)
            ghReservationID.RepeatEveryPage = value
        End Set
    End Property


#End Region

#Region "BeforePrint"

    Private Sub PageHeader_BeforePrint(sender As Object, e As PrintEventArgs) Handles PageHeader.BeforePrint
        ' Static locals in an instance method are kept per report object and this flag is never
        ' reset. Only the first page header this object prints is skipped, because the first page
        ' already shows the same details in the group header.
        Static firstHeaderSkipped As Boolean
        If Not firstHeaderSkipped Then
            firstHeaderSkipped = True
            e.Cancel = True
            Return
        End If

        'Show top header information only if it is not a repeated header
        txtDepartment.Visible = Not RepeatHeader
        ' With RepeatHeader the reservation group header repeats on every page, so these compact
        ' page header labels would duplicate it. They are shown only when it does not repeat.
        txtPageHeaderInvoiceNo.Visible = Invoice AndAlso Not RepeatHeader
        txtPageHeaderInvoiceTitle.Visible = Invoice AndAlso Not RepeatHeader
        txtPageHeaderReservationID.Visible = Not Invoice AndAlso Not RepeatHeader
        txtPageHeaderStatus.Visible = Not Invoice AndAlso ShowReservationStatus AndAlso Not RepeatHeader
    End Sub

    ''' <summary>
    ''' Properties such as Invoice, Voided and SuppressPricing are read here, and DataSource is used
    ''' for the bindings. Set all of them before the document is created.
    ''' </summary>
    Private Sub rptDXConfirmation_BeforePrint(sender As Object, e As PrintEventArgs) Handles MyBase.BeforePrint
        'Group Heading
        lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular

        ' Bindings and group fields are added only once per report object.
        Static bindingsAdded As Boolean
        If Not bindingsAdded Then
            bindingsAdded = True

            'Page Header 
            txtPageHeaderReservationID.DataBindings.Add("Text", Me.DataSource, "ReservationID")

            'ReservationInfo
            txtReservationID.DataBindings.Add("Text", Me.DataSource, "ReservationID")
            txtPageHeaderStatus.DataBindings.Add("Text", Me.DataSource, "StatusDescription")

            'Detail Item
            txtInvoiceNo.DataBindings.Add("Text", Me.DataSource, "InvoiceNo")
            txtPageHeaderInvoiceNo.DataBindings.Add("Text", Me.DataSource, "InvoiceNo")

            ' On a reprint each TransactionID starts its own group. The group footer then puts every
            ' group's transactions after the first onto a new page.
            If InvoiceReprint Then
                ghReservationID.GroupFields.Add(New GroupField("TransactionID"))
            Else
                ghReservationID.GroupFields.Add(New GroupField("ReservationID"))
            End If

            ' ghDetailHeader keeps the default level 0, so it sits inside ghReservationID (level 1)
            ' and restarts the column headings for each reservation.
            ghDetailHeader.GroupFields.Add(New GroupField("ReservationID"))
        End If

        ' For invoices the invoice number replaces the reservation ID in both the group header and
        ' the page header.
        If Invoice Then
            lblInvoiceTitle.Text = "Invoice Number:"
            txtPageHeaderInvoiceTitle.Text = "Invoice Number:"
            txtReservationID.Visible = False
            txtInvoiceNo.Visible = True

            ' The alignment changes only when RepeatHeader is false, because only then is the page
            ' header title shown.
            If Not RepeatHeader Then
                txtPageHeaderInvoiceTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            End If
        End If

        ' This hides only the column headings. The transaction lines come from subTransactions and
        ' are not changed here.
        lblPrice.Visible = Not (SuppressPricing)
        lblAmount.Visible = Not (SuppressPricing)

        If Voided Then
            ' Nothing clears the watermark, so once VOID is set it stays on this report object.
            Me.Watermark.Text = "VOID"
        End If

        lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
    End Sub

#End Region

End Class
