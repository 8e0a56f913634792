' Builds the contact and event header of a reservation confirmation report by showing only the
' rows a caller picked and stacking them with no gaps. A caller passes the chosen
' DepartmentHeaderField values through HeaderFields before the report runs. ReportStart fills
' several captions from TELLERASettings. Then each Detail format pass decides which label and
' value pairs show and moves each pair up to a running vertical position, so hidden rows leave no
' blank space.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Public Class rptConfirmationHeader
    ''' <summary>
    ''' Selected header fields, compared with ArrayList.Contains against boxed DepartmentHeaderField
    ''' values, so the list must hold values of that enum type; a plain Integer with the same number
    ''' does not count as equal to a boxed enum.
    ''' </summary>
    Private aintHeaderFelds As ArrayList

    ''' <summary>
    ''' Write-only input. It must be assigned before the detail section formats, because
    ''' Detail_Format reads the list on every row without a check for Nothing.
    ''' </summary>
    Public WriteOnly Property HeaderFields() As ArrayList
        Set(ByVal Value As ArrayList)
            aintHeaderFelds = Value
        End Set
    End Property

#Region " Report Details "
    ''' <summary>
    ''' Lays out the rows top to bottom in a fixed order: event name, status, phone, fax, email,
    ''' event type, billing reference, PO number, sales category, coordinator, salesperson,
    ''' alternate contact, alternate phone, alternate fax, alternate email, estimated count and
    ''' actual count. Each row shows only when its field is selected and, for every row but the
    ''' event name, its value text is not empty.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            Dim sngTop As Single

            ' The event name row is never moved, so its design-time Top is the anchor where
            ' stacking begins.
            sngTop = lblEventName.Top

            ' Unlike the later rows, the event name shows whenever it is selected, even if its
            ' text is empty.
            lblEventName.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventName)
            txtEventName.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventName)

            If lblEventName.Visible Then
                sngTop += lblEventName.Height
            End If


            ' Every later row follows this pattern: set visibility, move both controls to sngTop,
            ' then advance sngTop by the label height only when the row is visible. For example,
            ' with the event name at 0 and height 0.2, a visible status row lands at 0.2. If phone
            ' is unselected it sits hidden at 0.4, and fax also goes to 0.4.
            lblReservationStatus.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Status) AndAlso txtStatusDescription.Text.Length > 0
            txtStatusDescription.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Status) AndAlso txtStatusDescription.Text.Length > 0
            ' Tops are assigned even for hidden rows. This is harmless because a hidden row does
            ' not advance sngTop, so the next visible row takes the same position.
            lblReservationStatus.Top = sngTop
            txtStatusDescription.Top = sngTop

            If lblReservationStatus.Visible Then
                sngTop += lblReservationStatus.Height
            End If

            ' Here the caption is a text box rather than a label, and its height drives the step.
            ' The same applies to the fax, alternate phone and alternate fax rows.
            txtPhoneLabel.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Phone) AndAlso txtPhone.Text.Length > 0
            txtPhone.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Phone) AndAlso txtPhone.Text.Length > 0
            txtPhoneLabel.Top = sngTop
            txtPhone.Top = sngTop

            If txtPhoneLabel.Visible Then
                sngTop += txtPhoneLabel.Height
            End If

            txtFaxLabel.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Fax) AndAlso txtFax.Text.Length > 0
            txtFax.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Fax) AndAlso txtFax.Text.Length > 0
            txtFaxLabel.Top = sngTop
            txtFax.Top = sngTop

            If txtFaxLabel.Visible Then
                sngTop += txtFaxLabel.Height
            End If

            lblEmailAddress.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EmailAddress) AndAlso txtEmailAddress.Text.Length > 0
            txtEmailAddress.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EmailAddress) AndAlso txtEmailAddress.Text.Length > 0
            lblEmailAddress.Top = sngTop
            txtEmailAddress.Top = sngTop

            If lblEmailAddress.Visible Then
                sngTop += lblEmailAddress.Height
            End If

            lblEventType.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventType) AndAlso txtEventTypeDescription.Text.Length > 0
            txtEventTypeDescription.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventType) AndAlso txtEventTypeDescription.Text.Length > 0
            lblEventType.Top = sngTop
            txtEventTypeDescription.Top = sngTop

            If lblEventType.Visible Then
                sngTop += lblEventType.Height
            End If

            lblBillingReference.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.BillingReference) AndAlso txtBillingReference.Text.Length > 0
            txtBillingReference.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.BillingReference) AndAlso txtBillingReference.Text.Length > 0
            lblBillingReference.Top = sngTop
            txtBillingReference.Top = sngTop

            If lblBillingReference.Visible Then
                sngTop += lblBillingReference.Height
            End If

            lblPONumber.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.PONumber) AndAlso txtPONumber.Text.Length > 0
            txtPONumber.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.PONumber) AndAlso txtPONumber.Text.Length > 0
            lblPONumber.Top = sngTop
            txtPONumber.Top = sngTop

            If lblPONumber.Visible Then
                sngTop += lblPONumber.Height
            End If

            ' The sales category controls are driven by the ReservationType selection, not by a
            ' field of their own name.
            lblSalesCategory.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.ReservationType) AndAlso txtSalesCategoryDescription.Text.Length > 0
            txtSalesCategoryDescription.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.ReservationType) AndAlso txtSalesCategoryDescription.Text.Length > 0
            lblSalesCategory.Top = sngTop
            txtSalesCategoryDescription.Top = sngTop

            If lblSalesCategory.Visible Then
                sngTop += lblSalesCategory.Height
            End If

            lblEventCoordinator.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventCoordinator) AndAlso txtEventCoordinator.Text.Length > 0
            txtEventCoordinator.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EventCoordinator) AndAlso txtEventCoordinator.Text.Length > 0
            lblEventCoordinator.Top = sngTop
            txtEventCoordinator.Top = sngTop

            If lblEventCoordinator.Visible Then
                sngTop += lblEventCoordinator.Height
            End If

            lblSalesperson.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Salesperson) AndAlso txtSalesperson.Text.Length > 0
            txtSalesperson.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.Salesperson) AndAlso txtSalesperson.Text.Length > 0
            lblSalesperson.Top = sngTop
            txtSalesperson.Top = sngTop

            If lblSalesperson.Visible Then
                sngTop += lblSalesperson.Height
            End If

            ' The alternate contact rows repeat the primary contact pattern and sit below the
            ' salesperson row.
            lblAltContact.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltContact) AndAlso txtAltContact.Text.Length > 0
            txtAltContact.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltContact) AndAlso txtAltContact.Text.Length > 0
            lblAltContact.Top = sngTop
            txtAltContact.Top = sngTop

            If lblAltContact.Visible Then
                sngTop += lblAltContact.Height
            End If

            txtAltPhoneLabel.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltPhone) AndAlso txtAltPhone.Text.Length > 0
            txtAltPhone.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltPhone) AndAlso txtAltPhone.Text.Length > 0
            txtAltPhoneLabel.Top = sngTop
            txtAltPhone.Top = sngTop

            If txtAltPhoneLabel.Visible Then
                sngTop += txtAltPhoneLabel.Height
            End If

            txtAltFaxLabel.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltFax) AndAlso txtAltFax.Text.Length > 0
            txtAltFax.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltFax) AndAlso txtAltFax.Text.Length > 0
            txtAltFaxLabel.Top = sngTop
            txtAltFax.Top = sngTop

            If txtAltFaxLabel.Visible Then
                sngTop += txtAltFaxLabel.Height
            End If

            lblAltEmailAddress.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltEmailAddress) AndAlso txtAltEmailAddress.Text.Length > 0
            txtAltEmailAddress.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.AltEmailAddress) AndAlso txtAltEmailAddress.Text.Length > 0
            lblAltEmailAddress.Top = sngTop
            txtAltEmailAddress.Top = sngTop

            If lblAltEmailAddress.Visible Then
                sngTop += lblAltEmailAddress.Height
            End If

            ' Attendance counts are tested as text, so a count shows whenever its box holds any
            ' characters, including a formatted zero.
            lblEstimatedCount.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EstimatedAttendance) AndAlso txtEstimatedCount.Text.Length > 0
            txtEstimatedCount.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.EstimatedAttendance) AndAlso txtEstimatedCount.Text.Length > 0
            lblEstimatedCount.Top = sngTop
            txtEstimatedCount.Top = sngTop

            If lblEstimatedCount.Visible Then
                sngTop += lblEstimatedCount.Height
            End If

            lblActualCount.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.ActualAttendance) AndAlso txtActualCount.Text.Length > 0
            txtActualCount.Visible = aintHeaderFelds.Contains(DepartmentHeaderField.ActualAttendance) AndAlso txtActualCount.Text.Length > 0
            lblActualCount.Top = sngTop
            txtActualCount.Top = sngTop

            If lblActualCount.Visible Then
                sngTop += lblActualCount.Height
            End If

        Catch ex As Exception
            ' An exception stops the remaining rows from being repositioned for this pass, and it
            ' is handed to ErrorHandler instead of propagating to the report engine.
            ErrorHandler(ex)
        End Try

    End Sub
#End Region


#Region " Report Events "
    ''' <summary>
    ''' Runs once before any detail formatting, so these captions are already set when Detail_Format
    ''' positions the rows. Captions not named here keep their design-time text.
    ''' </summary>
    Private Sub rptConfirmationHeader_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            ' Each caption is a configurable title with a colon appended. For example, a title of
            ' "PO Number" becomes "PO Number:".
            lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
            lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
            lblAltContact.Text = TELLERASettings.SecondContactTitle & ":"
            lblSalesCategory.Text = TELLERASettings.SalesCategoryTitleSingular & ":"
            lblEventCoordinator.Text = TELLERASettings.EventCoordinatorTitle & ":"
            lblSalesperson.Text = TELLERASettings.SalespersonTitle & ":"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

End Class
