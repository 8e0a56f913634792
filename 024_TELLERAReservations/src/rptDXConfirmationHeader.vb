' Fills in the header of a confirmation report just before it prints. It first sets caption labels
' from configured titles. It then passes each header field through SetDepartmentField, which
' either binds a label pair to a column of the report's DataView or blanks the pair. HeaderFields
' decides which fields appear, so it must be assigned before printing.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Reports
Imports TELLERA.Common.Data.BLL

Public Class rptDXConfirmationHeader
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Holds DepartmentHeaderField values; membership is tested with Contains, so the values must
    ''' be stored as that enum type.
    ''' </summary>
    Public Property HeaderFields As ArrayList

    Private Sub rptDXConfirmationHeader_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        'Set Custom Settings Configurations
        lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
        lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
        lblSalesCategory.Text = TELLERASettings.SalesCategoryTitleSingular & ":"

        lblAltContact.Text = TELLERASettings.SecondContactTitle & ":"
        lblEventCoordinator.Text = TELLERASettings.EventCoordinatorTitle & ":"
        lblSalesperson.Text = TELLERASettings.SalespersonTitle & ":"


        ' These calls run after the captions above are set, so a field left out of HeaderFields
        ' has its configured caption blanked rather than shown.
        SetDepartmentField(Constants.DepartmentHeaderField.EventName, "EventName", lblEventName, txtEventName)
        SetDepartmentField(Constants.DepartmentHeaderField.ConfirmationStatus, "StatusDescription", lblStatus, txtStatus)
        ' Phone is shown through two calls: this one binds the caption label itself to the
        ' PhoneLabel column, and the next binds the value box to Phone.
        SetDepartmentField(Constants.DepartmentHeaderField.Phone, "PhoneLabel", lblPhoneLabel, lblPhoneLabel)  'display the label in both columns
        SetDepartmentField(Constants.DepartmentHeaderField.Phone, "Phone", lblPhoneLabel, txtPhone)
        SetDepartmentField(Constants.DepartmentHeaderField.Fax, "FaxLabel", lblFaxLabel, lblFaxLabel) 'display the label in both columns
        SetDepartmentField(Constants.DepartmentHeaderField.Fax, "Fax", lblFaxLabel, txtFax)
        SetDepartmentField(Constants.DepartmentHeaderField.EmailAddress, "EmailAddress", lblEmailAddress, txtEmailAddress)
        SetDepartmentField(Constants.DepartmentHeaderField.EventType, "EventTypeDescription", lblEventType, txtEventType)
        SetDepartmentField(Constants.DepartmentHeaderField.BillingReference, "BillingReference", lblBillingReference, txtBillingReference)
        SetDepartmentField(Constants.DepartmentHeaderField.PONumber, "PONumber", lblPONumber, txtPONumber)
        SetDepartmentField(Constants.DepartmentHeaderField.SalesCategory, "SalesCategoryDescription", lblSalesCategory, txtSalesCategory)
        SetDepartmentField(Constants.DepartmentHeaderField.EventCoordinator, "EventCoordinator", lblEventCoordinator, txtEventCoordinator)
        SetDepartmentField(Constants.DepartmentHeaderField.Salesperson, "Salesperson", lblSalesperson, txtSalesperson)
        SetDepartmentField(Constants.DepartmentHeaderField.AlternateContact, "AltContact", lblAltContact, txtAltContact)
        SetDepartmentField(Constants.DepartmentHeaderField.AlternatePhone, "AltPhoneLabel", lblAltPhoneLabel, lblAltPhoneLabel) 'display the label in both columns
        SetDepartmentField(Constants.DepartmentHeaderField.AlternatePhone, "AltPhone", lblAltPhoneLabel, txtAltPhone)
        SetDepartmentField(Constants.DepartmentHeaderField.AlternateFax, "AltFaxLabel", lblAltFaxLabel, lblAltFaxLabel) 'display the label in both columns
        SetDepartmentField(Constants.DepartmentHeaderField.AlternateFax, "AltFax", lblAltFaxLabel, txtAltFax)
        SetDepartmentField(Constants.DepartmentHeaderField.AlternateEmail, "AltEmailAddress", lblAltEmailAddress, txtAltEmailAddress)
        SetDepartmentField(Constants.DepartmentHeaderField.EstimatedCount, "EstimatedCount", lblEstimatedCount, txtEstimatedCount)
        SetDepartmentField(Constants.DepartmentHeaderField.AttendanceCount, "ActualCount", lblActualCount, txtActualCount)

    End Sub

    ''' <summary>
    ''' Shows or hides one header field: lblField is its caption, and txtField is where the data
    ''' appears.
    ''' </summary>
    Private Sub SetDepartmentField(intField As Constants.DepartmentHeaderField, strDataColumn As String, lblField As DevExpress.XtraReports.UI.XRLabel, txtField As DevExpress.XtraReports.UI.XRLabel)
        If HeaderFields.Contains(intField) Then
            ' The value box takes its text from the given column for every row the report prints.
            txtField.DataBindings.Add("Text", Me.DataSource, strDataColumn)

            ' Only the first row of the DataView is checked; a null or empty value there also
            ' binds the caption to that empty column, so the caption shows nothing. For example,
            ' an empty PONumber leaves both the caption and the value blank. The DataSource must
            ' be a DataView with at least one row.
            If Nz(DirectCast(Me.DataSource, System.Data.DataView)(0)(strDataColumn), String.Empty).ToString = String.Empty Then
                lblField.DataBindings.Add("Text", Me.DataSource, strDataColumn)
            End If
        Else
            ' A field that is not listed loses both its caption and its value text, so it leaves a
            ' blank space in the header.
            lblField.Text = String.Empty
            txtField.Text = String.Empty
        End If
    End Sub

End Class
