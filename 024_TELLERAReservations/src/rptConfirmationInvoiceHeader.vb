' Builds an ActiveReports header section that shows an invoice date, a due date and a vertical
' column of optional label/value rows. The caller sets HeaderFields, and optionally the two dates,
' before the report runs. ReportStart then fills the configurable label captions and date formats
' from the global settings. Each time the Detail section formats, Detail_Format hides every row
' that is not selected in HeaderFields or whose value is blank, and moves the remaining rows up so
' no gaps are left. HeaderFields must be set before formatting; if it is not, the first Contains
' call throws and the exception goes to ErrorHandler.
Imports System.Drawing.Drawing2D
Imports TELLERA.Reports.ReportFunctions
Imports TELLERA.Common
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Globals

Public Class rptConfirmationInvoiceHeader
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any property setter
    ''' touches txtInvoiceDate or txtDueDate.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property InvoiceDate() As Date
        Set(ByVal value As Date)
            ' Clearing DataField unbinds the control, so it shows the text set here rather than a
            ' value from the report data.
            txtInvoiceDate.DataField = String.Empty
            txtInvoiceDate.Text = Format(value, Variables.TELLERAUser.FormatDateShort)
        End Set
    End Property
    ''' <summary>
    ''' Works the same way as InvoiceDate, using the same user short-date pattern.
    ''' </summary>
    Public WriteOnly Property DueDate() As Date
        Set(ByVal value As Date)
            txtDueDate.DataField = String.Empty
            txtDueDate.Text = Format(value, Variables.TELLERAUser.FormatDateShort)
        End Set
    End Property

    ''' <summary>
    ''' Holds the identifiers of the header rows selected for display. ArrayList.Contains compares
    ''' with Equals, so entries must match both the type and the value of the DepartmentHeaderField
    ''' constants.
    ''' </summary>
    Private aintHeaderFelds As ArrayList
    ''' <summary>
    ''' Stores the caller's list itself, so changes made to that list before the section formats
    ''' still affect which rows appear.
    ''' </summary>
    Public WriteOnly Property HeaderFields() As ArrayList
        Set(ByVal value As ArrayList)
            aintHeaderFelds = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps a running top position in tint_Top, starting at the event name row. For each row it
    ''' sets visibility, places the label and value at tint_Top, and advances tint_Top by the label
    ''' height only when the row is visible. Example: start 1.0, row heights 0.2, event name shown,
    ''' reservation ID hidden, phone shown: phone lands at 1.2 and fax at 1.4.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' These field show only if they are not blank
            Dim tint_Top As Single = lblEventName.Top

            ' The event name row depends only on the selection, not on its text, and it stays at
            ' its designed position to anchor the column.
            lblEventName.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Name)
            txtEventName.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Name)

            If lblEventName.Visible Then tint_Top += lblEventName.Height
            ' This row and every row after it need two things to show: the field must be selected,
            ' and the value control's text must be non-empty.
            lblReservationID.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.TELLERAReservationID) AndAlso txtReservationID.Text.Length > 0
            txtReservationID.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.TELLERAReservationID) AndAlso txtReservationID.Text.Length > 0

            ' Hidden controls are still moved, but tint_Top stays the same, so the next visible
            ' row takes this slot.
            lblReservationID.Top = tint_Top
            txtReservationID.Top = tint_Top
            ' Row pitch comes from the label's height, not the value control's height.
            If lblReservationID.Visible Then tint_Top += lblReservationID.Height

            ' The phone, fax, alternate phone and alternate fax rows use text boxes as their
            ' labels, but follow the same rule.
            txtPhoneLabel.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Phone) AndAlso txtPhone.Text.Length > 0
            txtPhone.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Phone) AndAlso txtPhone.Text.Length > 0
            txtPhoneLabel.Top = tint_Top
            txtPhone.Top = tint_Top
            If txtPhoneLabel.Visible Then tint_Top += txtPhoneLabel.Height

            txtFaxLabel.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Fax) AndAlso txtFax.Text.Length > 0
            txtFax.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Fax) AndAlso txtFax.Text.Length > 0
            txtFaxLabel.Top = tint_Top
            txtFax.Top = tint_Top
            If txtFaxLabel.Visible Then tint_Top += txtFaxLabel.Height

            lblEmailAddress.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EmailAddress) AndAlso txtEmailAddress.Text.Length > 0
            txtEmailAddress.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EmailAddress) AndAlso txtEmailAddress.Text.Length > 0
            lblEmailAddress.Top = tint_Top
            txtEmailAddress.Top = tint_Top
            If lblEmailAddress.Visible Then tint_Top += lblEmailAddress.Height

            ' The event type row is judged by its description text, not by any code value.
            lblEventType.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EventType) AndAlso txtEventTypeDescription.Text.Length > 0
            txtEventTypeDescription.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EventType) AndAlso txtEventTypeDescription.Text.Length > 0
            lblEventType.Top = tint_Top
            txtEventTypeDescription.Top = tint_Top
            If lblEventType.Visible Then tint_Top += lblEventType.Height

            lblBillingReference.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.BillRef) AndAlso txtBillingReference.Text.Length > 0
            txtBillingReference.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.BillRef) AndAlso txtBillingReference.Text.Length > 0
            lblBillingReference.Top = tint_Top
            txtBillingReference.Top = tint_Top
            If lblBillingReference.Visible Then tint_Top += lblBillingReference.Height

            lblPONumber.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.PONumber) AndAlso txtPONumber.Text.Length > 0
            txtPONumber.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.PONumber) AndAlso txtPONumber.Text.Length > 0
            lblPONumber.Top = tint_Top
            txtPONumber.Top = tint_Top
            If lblPONumber.Visible Then tint_Top += lblPONumber.Height

            lblSalesCategory.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.SalesCategory) AndAlso txtSalesCategoryDescription.Text.Length > 0
            txtSalesCategoryDescription.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.SalesCategory) AndAlso txtSalesCategoryDescription.Text.Length > 0
            lblSalesCategory.Top = tint_Top
            txtSalesCategoryDescription.Top = tint_Top
            If lblSalesCategory.Visible Then tint_Top += lblSalesCategory.Height

            lblEventCoordinator.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EventCoordinator) AndAlso txtEventCoordinator.Text.Length > 0
            txtEventCoordinator.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.EventCoordinator) AndAlso txtEventCoordinator.Text.Length > 0
            lblEventCoordinator.Top = tint_Top
            txtEventCoordinator.Top = tint_Top
            If lblEventCoordinator.Visible Then tint_Top += lblEventCoordinator.Height

            lblSalesperson.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Salesperson) AndAlso txtSalesperson.Text.Length > 0
            txtSalesperson.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.Salesperson) AndAlso txtSalesperson.Text.Length > 0
            lblSalesperson.Top = tint_Top
            txtSalesperson.Top = tint_Top
            If lblSalesperson.Visible Then tint_Top += lblSalesperson.Height

            ' Each alternate contact row is tested on its own, so alternate phone or email can
            ' appear even when the alternate contact name is hidden.
            lblAltContact.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltContact) AndAlso txtAltContact.Text.Length > 0
            txtAltContact.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltContact) AndAlso txtAltContact.Text.Length > 0
            lblAltContact.Top = tint_Top
            txtAltContact.Top = tint_Top
            If lblAltContact.Visible Then tint_Top += lblAltContact.Height

            txtAltPhoneLabel.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltPhone) AndAlso txtAltPhone.Text.Length > 0
            txtAltPhone.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltPhone) AndAlso txtAltPhone.Text.Length > 0
            txtAltPhoneLabel.Top = tint_Top
            txtAltPhone.Top = tint_Top
            If txtAltPhoneLabel.Visible Then tint_Top += txtAltPhoneLabel.Height

            txtAltFaxLabel.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltFax) AndAlso txtAltFax.Text.Length > 0
            txtAltFax.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltFax) AndAlso txtAltFax.Text.Length > 0
            txtAltFaxLabel.Top = tint_Top
            txtAltFax.Top = tint_Top
            If txtAltFaxLabel.Visible Then tint_Top += txtAltFaxLabel.Height

            lblAltEmailAddress.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltEmail) AndAlso txtAltEmailAddress.Text.Length > 0
            txtAltEmailAddress.Visible = aintHeaderFelds.Contains(Constants.DepartmentHeaderField.AltEmail) AndAlso txtAltEmailAddress.Text.Length > 0
            lblAltEmailAddress.Top = tint_Top
            txtAltEmailAddress.Top = tint_Top
            If lblAltEmailAddress.Visible Then tint_Top += lblAltEmailAddress.Height
        Catch ex As Exception
            ' Any failure here goes to ErrorHandler, and rows not yet processed keep their
            ' designed visibility and position.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any section formats, so the captions set here are in place before
    ''' Detail_Format measures the rows.
    ''' </summary>
    Private Sub rptConfirmationInvoiceHeader_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            ' Fill in the User Defined labels
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
            lblPONumber.Text = Variables.TELLERASettings.PONumberTitle & ":"
            lblAltContact.Text = Variables.TELLERASettings.SecondContactTitle & ":"
            lblSalesCategory.Text = Variables.TELLERASettings.SalesCategoryTitleSingular & ":"
            lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"
            lblSalesperson.Text = Variables.TELLERASettings.SalespersonTitle & ":"

            ' OutputFormat applies the user's short date pattern to values that come from bound
            ' data; the date setters format their text directly.
            txtInvoiceDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtDueDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            ' Caption or format errors go to ErrorHandler, and the labels keep their designer
            ' text.
            ErrorHandler(ex)
        End Try
    End Sub
End Class
