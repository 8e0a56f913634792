' Fills a DevExpress report header just before it prints. Caption labels take their titles from
' the institution's settings. Each reservation field is bound to a column of the report's data
' source only when its enum value is in HeaderFields; otherwise its label and value are blanked.
' Invoice and due dates either come through the write-only properties, which format them at once,
' or are bound to the data source at print time when no invoice date was set. HeaderFields and
' DataSource must therefore be assigned before printing.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptDXConfirmationInvoiceHeader
    ''' <summary>
    ''' Holds Constants.DepartmentHeaderField values. SetDepartmentField tests membership with
    ''' Contains, so this list must be non-null by BeforePrint, and a duplicate entry has no extra
    ''' effect.
    ''' </summary>
    Public Property HeaderFields As ArrayList

    ''' <summary>
    ''' Stays at the default Date until InvoiceDate is set; BeforePrint treats that default as "not
    ''' supplied".
    ''' </summary>
    Private dteInvoiceDate As Date
    Public WriteOnly Property InvoiceDate() As Date
        Set(ByVal value As Date)
            dteInvoiceDate = value
            txtInvoiceDate.Text = Format(value, Variables.TELLERAUser.FormatDateShort)
        End Set
    End Property

    Private dteDueDate As Date
    Public WriteOnly Property DueDate() As Date
        Set(ByVal value As Date)
            dteDueDate = value
            txtDueDate.Text = Format(value, Variables.TELLERAUser.FormatDateShort)
        End Set
    End Property

    Private Sub rptDXConfirmationInvoiceHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        '---Rename top labels with institution-specific names---------
        lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
        lblPONumber.Text = Variables.TELLERASettings.PONumberTitle & ":"
        lblSalesCategory.Text = Variables.TELLERASettings.SalesCategoryTitleSingular & ":"
        lblAltContact.Text = Variables.TELLERASettings.SecondContactTitle & ":"

        '----Dynamically set reservation fields---------------------
        SetDepartmentField(Constants.DepartmentHeaderField.EventName, "EventName", lblEventName, txtEventName)
        SetDepartmentField(Constants.DepartmentHeaderField.ReservationID, "ReservationID", lblReservationNo, txtReservationID)
        ' Phone and fax each take two calls. The first binds the caption label to its own
        ' "...Label" column. The second binds the value and, when the value is empty, binds that
        ' same caption to the empty value so it prints nothing.
        SetDepartmentField(Constants.DepartmentHeaderField.Phone, "PhoneLabel", lblPhoneLabel, lblPhoneLabel)
        SetDepartmentField(Constants.DepartmentHeaderField.Phone, "Phone", lblPhoneLabel, txtPhone)
        SetDepartmentField(Constants.DepartmentHeaderField.Fax, "FaxLabel", lblFaxLabel, lblFaxLabel)
        SetDepartmentField(Constants.DepartmentHeaderField.Fax, "Fax", lblFaxLabel, txtFax)
        SetDepartmentField(Constants.DepartmentHeaderField.OrderingContactEmail, "EmailAddress", lblEmailAddress, txtEmailAddress)
        SetDepartmentField(Constants.DepartmentHeaderField.EventType, "EventTypeDescription", lblEventType, txtEventTypeDescription)
        SetDepartmentField(Constants.DepartmentHeaderField.BillingReference, "BillingReference", lblBillingReference, txtBillingReference)
        SetDepartmentField(Constants.DepartmentHeaderField.PONumber, "PONumber", lblPONumber, txtPONumber)
        SetDepartmentField(Constants.DepartmentHeaderField.SalesCategory, "SalesCategoryDescription", lblSalesCategory, txtSalesCategoryDescription)
        SetDepartmentField(Constants.DepartmentHeaderField.EventCoordinator, "EventCoordinator", lblEventCoordinator, txtEventCoordinator)
        SetDepartmentField(Constants.DepartmentHeaderField.Salesperson, "Salesperson", lblSalesperson, txtSalesperson)
        SetDepartmentField(Constants.DepartmentHeaderField.AltContact, "AltContact", lblAltContact, txtAltContact)
        SetDepartmentField(Constants.DepartmentHeaderField.AltPhone, "AltPhoneLabel", lblAltPhoneLabel, lblAltPhoneLabel)
        SetDepartmentField(Constants.DepartmentHeaderField.AltPhone, "AltPhone", lblAltPhoneLabel, txtAltPhone)
        SetDepartmentField(Constants.DepartmentHeaderField.AltFax, "AltFaxLabel", lblAltFaxLabel, lblAltFaxLabel)
        SetDepartmentField(Constants.DepartmentHeaderField.AltFax, "AltFax", lblAltFaxLabel, txtAltFax)
        SetDepartmentField(Constants.DepartmentHeaderField.AltEmailAddress, "AltEmailAddress", lblAltEmailAddress, txtAltEmailAddress)

        ' Only the invoice date is tested, so both dates are bound from the data whenever
        ' InvoiceDate was never set.
        If dteInvoiceDate = Nothing Then
            ' The user's short-date pattern is wrapped as a composite format string, so a pattern
            ' such as "d" becomes "{0:d}".
            txtInvoiceDate.DataBindings.Add("Text", Me.DataSource, "InvoiceDate", "{0:" & Variables.TELLERAUser.FormatDateShort & "}")
            txtDueDate.DataBindings.Add("Text", Me.DataSource, "DueDate", "{0:" & Variables.TELLERAUser.FormatDateShort & "}")
        End If

    End Sub

    ''' <summary>
    ''' lblField is the caption and txtField the value; the phone and fax label calls pass the same
    ''' control as both.
    ''' </summary>
    Private Sub SetDepartmentField(ByVal intField As Constants.DepartmentHeaderField, ByVal strDataColumn As String, ByVal lblField As DevExpress.XtraReports.UI.XRLabel, ByVal txtField As DevExpress.XtraReports.UI.XRLabel)
        If Me.HeaderFields.Contains(intField) Then
            txtField.DataBindings.Add("Text", Me.DataSource, strDataColumn)

            ' Looks only at the first row, so an enabled field needs a DataView with at least one
            ' row. The row's value goes through Nz with an empty-string fallback before it is
            ' compared with empty.
            If Functions.Nz(CType(Me.DataSource, DataView)(0)(strDataColumn), String.Empty).ToString() = String.Empty Then
                'show the label (e.g. "Phone:") only if the data is available
                lblField.DataBindings.Add("Text", Me.DataSource, strDataColumn)
            End If
        Else
            ' Fields missing from HeaderFields end up here and print as empty text.
            lblField.Text = String.Empty
            txtField.Text = String.Empty
        End If
    End Sub

End Class
