''' <summary>
''' An ActiveReports statement summary that lays out billing rows by group, each with a
''' group-heading sub-report and a department sub-report. Callers set the data views, as-of date,
''' grouping and display flags and currency options through the properties before the report runs.
''' ReportStart then applies formats and labels and decides which reference fields show. FetchData
''' copies each record's contact and address columns into fields, which the group header's Format
''' handler passes to a fresh heading sub-report. The PageHeader Format handler and the group
''' header's AfterPrint handler share intCounter, so a page header is hidden when it is the first
''' one formatted since the start or since a group header last printed.
''' </summary>
Public Class rptStatementSummary

  Private intGroupID As Integer
  Private intContactID As Integer
  Private dvwDetails As DataView
  Private dvwDepartment As DataView
  ''' <summary>
  ''' ReportName returns this default until a caller sets another name.
  ''' </summary>
  Private strReportName As String = "Statements"
  ''' <summary>
  ''' Reset to 0 after each group header prints and raised by one on each page header, so a value of
  ''' 1 marks the first page header after a reset.
  ''' </summary>
  Private intCounter As Integer
  Private strPhone As String
  Private strFax As String
  Private strAltContact As String
  Private strAltPhone As String
  Private strDepartment As String
  Private strContact As String
  Private strGroupName As String
  Private strAddress1 As String
  Private strAddress2 As String
  Private strAddress3 As String
  Private strAddress4 As String
  ''' <summary>
  ''' This date and the Boolean flags below are only stored by their setters and are read later by
  ''' the event handlers.
  ''' </summary>
  Private dteAsOfDate As Date
  Private blnByContact As Boolean
  Private blnShowBillingReference As Boolean
  Private blnShowPONumber As Boolean

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

#Region " Properties "
  WriteOnly Property ReportTitle() As String
    Set(ByVal Value As String)
      txtReportTitle.Text = Value
    End Set
  End Property
  Public Property ReportName() As String
    Get
      Return strReportName
    End Get
    Set(ByVal Value As String)
      strReportName = Value
    End Set
  End Property
  Public WriteOnly Property SubReportData() As DataView
    Set(ByVal Value As DataView)
      dvwDetails = Value
    End Set
  End Property
  Public WriteOnly Property DepartmentData() As DataView
    Set(ByVal Value As DataView)
      dvwDepartment = Value
    End Set
  End Property
  Public WriteOnly Property AsOfDate() As Date
    Set(ByVal Value As Date)
      dteAsOfDate = Value
    End Set
  End Property
  Public WriteOnly Property ByContact() As Boolean
    Set(ByVal Value As Boolean)
      blnByContact = Value
    End Set
  End Property
  Public WriteOnly Property ShowBillingReference() As Boolean
    Set(ByVal Value As Boolean)
      blnShowBillingReference = Value
    End Set
  End Property
  ''' <summary>
  ''' The text is converted with CBool, so "True", "False" or a numeric string such as "0" work,
  ''' while other text throws from the setter itself, outside any Try block.
  ''' </summary>
  Public WriteOnly Property ShowPONumber() As String
    Set(ByVal Value As String)
      blnShowPONumber = CBool(Value)
    End Set
  End Property
  Public Property CurrencySymbol As String
  Public Property TrailingSymbol As Boolean
#End Region

  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
    Try
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub rptStatementSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
    Try
      ' When the department view has no rows, strDepartment keeps its current value. If
      ' DepartmentData was never set, reading Count throws, ErrorHandler receives the exception,
      ' and every formatting step below is skipped.
      If dvwDepartment.Count <> 0 Then
        With dvwDepartment.Item(0)
          strDepartment = CStr(.Item("Department"))
        End With
      End If
      txtDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
      txtInvoiceDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
      txtFirstBooking.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
      txtAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtBalance.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtTotalAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtTotalBalance.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
      ' Regroups the rows on ContactID instead of the group ID the designer binds, so each contact
      ' starts a new group header.
      If blnByContact Then ghGroupID.DataField = "ContactID"
      lblBillingReference.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
      lblPONumber.Text = Common.Globals.Variables.TELLERASettings.PONumberTitle & ":"
      ' When the PO number is the only reference shown, it moves up into the billing reference's
      ' slot so no blank line is left above it.
      If blnShowPONumber AndAlso Not blnShowBillingReference Then
        lblPONumber.Top = lblBillingReference.Top
        txtPONumber.Top = txtBillingReference.Top
      End If
      ' The event name may wrap over several lines only when neither reference line is shown
      ' beneath it.
      txtEventName.MultiLine = Not blnShowBillingReference AndAlso Not blnShowPONumber
      lblBillingReference.Visible = blnShowBillingReference
      txtBillingReference.Visible = blnShowBillingReference
      lblPONumber.Visible = blnShowPONumber
      txtPONumber.Visible = blnShowPONumber
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub ghGroupID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghGroupID.Format
    Try
      intGroupID = CInt(Fields("GroupID").Value)
      intContactID = CInt(Fields("ContactID").Value)
      txtDate.Value = dteAsOfDate
      ' A new department sub-report is created for every group header and bound to the whole
      ' department view.
      subDepartment.Report = New Reservations.rptConfirmationDepartment
      subDepartment.Report.DataSource = dvwDepartment
      Dim rptGroupHeader As New Reservations.rptConfirmationGroupHeader
      ' These values come from FetchData for the record currently being read, so the heading
      ' reflects that record's contact and address.
      rptGroupHeader.Contact = strContact
      rptGroupHeader.GroupName = strGroupName
      rptGroupHeader.Address1 = strAddress1
      rptGroupHeader.Address2 = strAddress2
      rptGroupHeader.Address3 = strAddress3
      rptGroupHeader.Address4 = strAddress4
      SubReportGroupHeading.Report = rptGroupHeader
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    Try
      lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub rptStatementSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
    Try
      ' Each column is read through Nz with String.Empty as the fallback before CStr, so a null
      ' column becomes an empty string.
      strPhone = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Phone").Value, String.Empty))
      strFax = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Fax").Value, String.Empty))
      strAltContact = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("AltContact").Value, String.Empty))
      strAltPhone = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("AltPhone").Value, String.Empty))
      strContact = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Contact").Value, String.Empty))
      strGroupName = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("GroupName").Value, String.Empty))
      strAddress1 = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Address1").Value, String.Empty))
      strAddress2 = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Address2").Value, String.Empty))
      strAddress3 = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Address3").Value, String.Empty))
      strAddress4 = CStr(Common.Globals.Functions.Nz(Me.Fields.Item("Address4").Value, String.Empty))
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
    ' Example: after a group header prints, the counter is 0; the next page header raises it to 1
    ' and is hidden, and the one after that raises it to 2 and shows.
    intCounter += 1
    PageHeader.Visible = (intCounter <> 1)
    ' The department captured in ReportStart is written on every page header, including the hidden
    ' ones.
    txtPageHeaderDepartment.Value = strDepartment
  End Sub

  Private Sub ghGroupID_AfterPrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghGroupID.AfterPrint
    intCounter = 0
  End Sub
End Class
