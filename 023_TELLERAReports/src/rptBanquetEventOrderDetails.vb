' Renders the line items of banquet event orders as an ActiveReports subreport, grouped by
' booking, then by currency symbol, then by service order. Before the report runs, the host sets
' DisplayPricing, ShowUDFs, MultipleCurrencies, CurrencySymbol, TrailingSymbol and TempConnection.
' ReportStart applies the formats and UDF visibility. FetchData records each row's SOID, which
' ghSOID_Format later uses to load that service order's user-defined fields. ghSOID_Format builds
' the header from hidden bound fields, Detail_Format adjusts each row's layout, and
' ghCurrency_Format reformats prices per currency group.
Imports TELLERA.Common.Globals
Imports TELLERA.Common


''' <summary>
''' The Details report for the basic Banquet Event Orders.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptBanquetEventOrderDetails

    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Report Variables "
    ''' <summary>
    ''' Set only through DisplayPricing and read in ghSOID_Format to show or hide price columns for
    ''' priced category types.
    ''' </summary>
    Dim blnDisplayPricing As Boolean
    Dim blnShowUDFs As Boolean
    ''' <summary>
    ''' Holds the SOID of the most recently fetched row, so the UDF lookup in ghSOID_Format uses the
    ''' service order whose group is being formatted.
    ''' </summary>
    Dim intServiceOrderID As Integer
    ''' <summary>
    ''' Assigned only for priced category types, so for NOT, ACT or ATT groups it keeps the value
    ''' left by the previous service order.
    ''' </summary>
    Dim showCurrencyFooter As Boolean

#End Region

#Region " ActiveReport Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

        'Add any initialization after the InitializeReport() call.

    End Sub

    'ActiveReports overrides Dispose to clean up the component list. This method cannot be modified.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBanquetEventOrderDetails))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtHighlight = New DataDynamics.ActiveReports.TextBox
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.Label
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.ghSOID = New DataDynamics.ActiveReports.GroupHeader
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtServeTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtSOStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtSOEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtSOHeader = New DataDynamics.ActiveReports.TextBox
        Me.txtCatType = New DataDynamics.ActiveReports.TextBox
        Me.txtCount = New DataDynamics.ActiveReports.TextBox
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport
        Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtResourceDescription, Me.txtQuantity, Me.txtNotes, Me.txtHighlight, Me.txtUnitPrice, Me.txtAmount})
        Me.Detail.Height = 0.34375!
        Me.Detail.Name = "Detail"
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.CanShrink = True
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.166!
        Me.txtResourceDescription.Left = 0.9375!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0.0!
        Me.txtResourceDescription.Width = 4.625!
        '
        'txtQuantity
        '
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.166!
        Me.txtQuantity.Left = 0.2083333!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtQuantity.Text = "10000"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.375!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.166!
        Me.txtNotes.Left = 1.0625!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.166!
        Me.txtNotes.Width = 6.3125!
        '
        'txtHighlight
        '
        Me.txtHighlight.CanShrink = True
        Me.txtHighlight.DataField = "Highlight"
        Me.txtHighlight.Height = 0.166!
        Me.txtHighlight.Left = 0.06249984!
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.txtHighlight.Text = "*"
        Me.txtHighlight.Top = 0.0!
        Me.txtHighlight.Width = 0.1458335!
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.CanShrink = True
        Me.txtUnitPrice.DataField = "UnitPrice"
        Me.txtUnitPrice.Height = 0.166!
        Me.txtUnitPrice.Left = 5.75!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Style = "font-size: 8pt; text-align: right"
        Me.txtUnitPrice.Text = "UnitPrice"
        Me.txtUnitPrice.Top = 0.0!
        Me.txtUnitPrice.Width = 0.7395833!
        '
        'txtAmount
        '
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.166!
        Me.txtAmount.Left = 6.562!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0.0!
        Me.txtAmount.Width = 0.7395833!
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 0.0!
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0.0!
        Me.gfBookingID.Name = "gfBookingID"
        '
        'txtTotal
        '
        Me.txtTotal.CanShrink = True
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.Height = 0.166!
        Me.txtTotal.Left = 6.562!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtTotal.SummaryGroup = "ghCurrency"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "99999.99"
        Me.txtTotal.Top = 0.05555556!
        Me.txtTotal.Width = 0.7395833!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.HyperLink = Nothing
        Me.lblCurrencyTotal.Left = 5.364583!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Total"
        Me.lblCurrencyTotal.Top = 0.05555556!
        Me.lblCurrencyTotal.Width = 1.125!
        '
        'Line13
        '
        Me.Line13.Height = 0.0!
        Me.Line13.Left = 6.562!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0!
        Me.Line13.Width = 0.739583!
        Me.Line13.X1 = 6.562!
        Me.Line13.X2 = 7.301583!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.0!
        '
        'ghSOID
        '
        Me.ghSOID.CanShrink = True
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription, Me.txtServeTypeDescription, Me.txtSOStartTime, Me.txtSOEndTime, Me.txtSOHeader, Me.txtCatType, Me.txtCount, Me.subUDFs})
        Me.ghSOID.DataField = "SOID"
        Me.ghSOID.Height = 0.5729167!
        Me.ghSOID.Name = "ghSOID"
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.CanShrink = True
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.Height = 0.1875!
        Me.txtCategoryDescription.Left = 0.0!
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.Style = "font-size: 8pt"
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Top = 0.375!
        Me.txtCategoryDescription.Visible = False
        Me.txtCategoryDescription.Width = 1.0625!
        '
        'txtServeTypeDescription
        '
        Me.txtServeTypeDescription.CanShrink = True
        Me.txtServeTypeDescription.DataField = "ServeTypeDescription"
        Me.txtServeTypeDescription.Height = 0.1875!
        Me.txtServeTypeDescription.Left = 1.125!
        Me.txtServeTypeDescription.Name = "txtServeTypeDescription"
        Me.txtServeTypeDescription.Style = "font-size: 8pt"
        Me.txtServeTypeDescription.Text = "ServeTypeDescription"
        Me.txtServeTypeDescription.Top = 0.375!
        Me.txtServeTypeDescription.Visible = False
        Me.txtServeTypeDescription.Width = 1.1875!
        '
        'txtSOStartTime
        '
        Me.txtSOStartTime.CanShrink = True
        Me.txtSOStartTime.DataField = "SOStartTime"
        Me.txtSOStartTime.Height = 0.1875!
        Me.txtSOStartTime.Left = 3.3125!
        Me.txtSOStartTime.Name = "txtSOStartTime"
        Me.txtSOStartTime.Style = "font-size: 8pt"
        Me.txtSOStartTime.Text = "SOStartTime"
        Me.txtSOStartTime.Top = 0.375!
        Me.txtSOStartTime.Visible = False
        Me.txtSOStartTime.Width = 0.625!
        '
        'txtSOEndTime
        '
        Me.txtSOEndTime.CanShrink = True
        Me.txtSOEndTime.DataField = "SOEndTime"
        Me.txtSOEndTime.Height = 0.1875!
        Me.txtSOEndTime.Left = 4.125!
        Me.txtSOEndTime.Name = "txtSOEndTime"
        Me.txtSOEndTime.Style = "font-size: 8pt"
        Me.txtSOEndTime.Text = "SOEndTime"
        Me.txtSOEndTime.Top = 0.375!
        Me.txtSOEndTime.Visible = False
        Me.txtSOEndTime.Width = 0.625!
        '
        'txtSOHeader
        '
        Me.txtSOHeader.Height = 0.1875!
        Me.txtSOHeader.Left = 0.0!
        Me.txtSOHeader.Name = "txtSOHeader"
        Me.txtSOHeader.Style = "background-color: LightGrey; font-size: 8pt; font-weight: bold; text-align: cent" & _
            "er"
        Me.txtSOHeader.Text = "SO Header"
        Me.txtSOHeader.Top = 0.0!
        Me.txtSOHeader.Width = 7.5!
        '
        'txtCatType
        '
        Me.txtCatType.CanShrink = True
        Me.txtCatType.DataField = "ResourceCategoryTypeCode"
        Me.txtCatType.Height = 0.1875!
        Me.txtCatType.Left = 4.875!
        Me.txtCatType.Name = "txtCatType"
        Me.txtCatType.Style = "font-size: 8pt"
        Me.txtCatType.Text = "ResourceCategoryTypeCode"
        Me.txtCatType.Top = 0.375!
        Me.txtCatType.Visible = False
        Me.txtCatType.Width = 0.625!
        '
        'txtCount
        '
        Me.txtCount.CanShrink = True
        Me.txtCount.DataField = "EstimatedCount"
        Me.txtCount.Height = 0.1875!
        Me.txtCount.Left = 2.375!
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Style = "font-size: 8pt"
        Me.txtCount.Text = "EstimatedCount"
        Me.txtCount.Top = 0.375!
        Me.txtCount.Visible = False
        Me.txtCount.Width = 0.8125!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 0.125!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = ""
        Me.subUDFs.Top = 0.1875!
        Me.subUDFs.Width = 6.0625!
        '
        'gfSOID
        '
        Me.gfSOID.Height = 0.01041667!
        Me.gfSOID.Name = "gfSOID"
        '
        'ghCurrency
        '
        Me.ghCurrency.DataField = "SymbolID"
        Me.ghCurrency.Height = 0.0!
        Me.ghCurrency.Name = "ghCurrency"
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.lblCurrencyTotal, Me.Line13})
        Me.gfCurrency.Height = 0.271!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'rptBanquetEventOrderDetails
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.ghCurrency)
        Me.Sections.Add(Me.ghSOID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfSOID)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.gfBookingID)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                    "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Sections nest in the order they are added: BookingID, then currency (SymbolID), then SOID,
    ''' then Detail. txtTotal in gfCurrency sums Amount as a subtotal that restarts with each
    ''' currency group.
    ''' </summary>
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHighlight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOHeader As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCatType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter

    ''' <summary>
    ''' Write-only; the value is stored in blnDisplayPricing and read during group formatting.
    ''' </summary>
    Public WriteOnly Property DisplayPricing() As Boolean
        Set(ByVal Value As Boolean)
            blnDisplayPricing = Value
        End Set
    End Property

    ''' <summary>
    ''' Read at ReportStart to set subUDFs visibility and in ghSOID_Format to decide whether a UDF
    ''' subreport is built.
    ''' </summary>
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, ReportStart formats prices once from CurrencySymbol and TrailingSymbol; when
    ''' True, ghCurrency_Format overwrites both from each group's fields.
    ''' </summary>
    Public Property MultipleCurrencies() As Boolean

    Public Property CurrencySymbol() As String

    Public Property TrailingSymbol() As Boolean

    ''' <summary>
    ''' Passed to LocalList.UserDefinedFields for every service order group, so it must be set
    ''' before running when ShowUDFs is True.
    ''' </summary>
    Public Property TempConnection() As System.Data.SqlClient.SqlConnection

#End Region

#Region " Event Tasks "

    ''' <summary>
    ''' The RecordSource is set from the rptBanquetEventOrders report because all data for the report is grabbed once and the Detail report traverses the
    ''' rows in the datatable for each individual BEO it displays.  This method specifies the ServiceOrderID for each recordset when it is fetched.
    ''' </summary>
    Private Sub rptBanquetEventOrderDetails_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' If SOID is DBNull, CInt throws, the error is handled, and intServiceOrderID keeps
            ' the previous order's value.
            intServiceOrderID = CInt(Fields("SOID").Value)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptBanquetEventOrderDetails_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Service order times use the user's time format; quantities get two decimals here and
            ' are trimmed per row in Detail_Format.
            txtSOStartTime.OutputFormat = TELLERAUser.FormatTime
            txtSOEndTime.OutputFormat = TELLERAUser.FormatTime
            txtQuantity.OutputFormat = "f2"
            If Not MultipleCurrencies = True Then 'Single Currency Mode format pricing here, otherwise done by currency in ghCurrency_Format event
                txtUnitPrice.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotal.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            End If
            ' Hiding the subreport here is independent of ghSOID_Format, which separately skips
            ' building it when UDFs are off.
            subUDFs.Visible = blnShowUDFs
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub rptBanquetEventOrderDetails_NoData(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.NoData
        ' Cancelling on an empty record source stops the subreport from rendering any sections.
        Me.Cancel()
    End Sub

    ''' <summary>
    ''' Define formats and header definitions.
    ''' </summary>
    Private Sub ghSOID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghSOID.Format
        Try
            'format pricing and the header definition

            Select Case txtCatType.Value.ToString
                ' With no end time the header reads like "Breakfast - Buffet at 7:00 AM"; with an
                ' end time it becomes "from 7:00 AM to 9:00 AM". A Nothing category type makes
                ' ToString throw, which is routed to ErrorHandler.
                Case "CAT"
                    If IsNull(txtSOEndTime.Value) Then
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " at " & Format(txtSOStartTime.Value, TELLERAUser.FormatTime)
                    Else
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, TELLERAUser.FormatTime) & " to " & Format(txtSOEndTime.Value, TELLERAUser.FormatTime)
                    End If
                ' Same as CAT except that a missing end time gives "from <start>" rather than "at
                ' <start>".
                Case "RSO"
                    If IsNull(txtSOEndTime.Value) Then
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, TELLERAUser.FormatTime)
                    Else
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, TELLERAUser.FormatTime) & " to " & Format(txtSOEndTime.Value, TELLERAUser.FormatTime)
                    End If
                ' Other category types show only the category description, with no serve type or
                ' times.
                Case Else
                    txtSOHeader.Text = txtCategoryDescription.Value
            End Select

            'Visibility of pricing
            Select Case txtCatType.Value.ToString
                ' These types always hide prices, whatever DisplayPricing is, and leave
                ' showCurrencyFooter unchanged.
                Case "NOT", "ACT", "ATT"
                    txtUnitPrice.Visible = False
                    txtAmount.Visible = False
                Case Else
                    txtUnitPrice.Visible = blnDisplayPricing
                    txtAmount.Visible = blnDisplayPricing
                    showCurrencyFooter = blnDisplayPricing
            End Select
            ' The currency footer follows the last priced service order seen, not necessarily the
            ' current one.
            gfCurrency.Visible = showCurrencyFooter


            'UDFs for each event.
            If blnShowUDFs = True Then
                ' A new UDF report is built for each service order group. Its data comes from
                ' intServiceOrderID, which FetchData has already set from the group's first row.
                Dim rpt As New rptBanquetEventOrderUDFs
                rpt.DataSource = LocalList.UserDefinedFields(TempConnection, Constants.ParentType.ServiceOrder, intServiceOrderID, False)
                Me.subUDFs.Report = CType(rpt, DataDynamics.ActiveReports.ActiveReport)
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            'display categories in bold
            If CBool(Fields("Package").Value) Then
                ' Package rows are bolded by deriving a new Font from the control's current font.
                txtResourceDescription.Font = New System.Drawing.Font(txtResourceDescription.Font, System.Drawing.FontStyle.Bold)
            Else
                ' The same control is reused for every row, so bold must be reset or it would
                ' carry over to the rows after a package.
                If txtResourceDescription.Font.Bold = True Then txtResourceDescription.Font = New System.Drawing.Font(txtResourceDescription.Font, System.Drawing.FontStyle.Regular)
            End If

            If Not txtQuantity.Text = String.Empty Then
                ' Trims the trailing decimals produced by the "f2" format; an empty quantity is
                ' left alone.
                txtQuantity.Text = TELLERA.Common.Globals.Functions.TrimDecimal(txtQuantity.Text)
            End If

            'Decide types not to display resource description
            Select Case txtCatType.Value.ToString
                ' For NOT rows the notes take the hidden description's place, at top 0 and left
                ' 0.9375.
                Case "NOT"
                    txtResourceDescription.Visible = False
                    txtNotes.Top = txtResourceDescription.Top
                    txtNotes.Left = txtResourceDescription.Left
                Case Else
                    txtResourceDescription.Visible = True
                    txtNotes.Top = txtResourceDescription.Top + txtResourceDescription.Height
                    ' Other rows put notes below the description, at top 0 + 0.166 = 0.166 and
                    ' left 0.9375 + 0.135 = 1.0725.
                    txtNotes.Left = CSng(txtResourceDescription.Left + 0.135) 'shift notes first to the right of highlight field
            End Select


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Display Group Currency Symbol Across Report by setting variables.  Also, total is currency specific as well.
    ''' </summary>
    ''' <remarks>Private to not confuse with report level symbol variable.</remarks>
    Private Sub ghCurrency_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.Format
        Try
            ' ghCurrency formats before the SOID and Detail sections it contains, so these formats
            ' cover that group's rows and its txtTotal footer until the next currency group
            ' replaces them.
            If MultipleCurrencies = True Then
                CurrencySymbol = Fields("Symbol").Value
                TrailingSymbol = Fields("TrailingSymbol").Value
                txtUnitPrice.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotal.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


#End Region

End Class
