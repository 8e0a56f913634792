<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDXConfirmationHeader
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtActualCount = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblActualCount = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEstimatedCount = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEstimatedCount = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAltEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAltEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAltFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAltFaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAltPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAltPhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAltContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAltContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSalesperson = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSalesperson = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEventCoordinator = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEventCoordinator = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSalesCategory = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSalesCategory = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPONumber = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPONumber = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBillingReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBillingReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEventType = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEventType = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtStatus = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStatus = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEventName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEventName = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtActualCount, Me.lblActualCount, Me.txtEstimatedCount, Me.lblEstimatedCount, Me.txtAltEmailAddress, Me.lblAltEmailAddress, Me.txtAltFax, Me.lblAltFaxLabel, Me.txtAltPhone, Me.lblAltPhoneLabel, Me.txtAltContact, Me.lblAltContact, Me.txtSalesperson, Me.lblSalesperson, Me.txtEventCoordinator, Me.lblEventCoordinator, Me.txtSalesCategory, Me.lblSalesCategory, Me.txtPONumber, Me.lblPONumber, Me.txtBillingReference, Me.lblBillingReference, Me.txtEventType, Me.lblEventType, Me.txtEmailAddress, Me.lblEmailAddress, Me.txtFax, Me.lblFaxLabel, Me.txtPhone, Me.lblPhoneLabel, Me.txtStatus, Me.lblStatus, Me.txtEventName, Me.lblEventName})
        Me.Detail.HeightF = 340.6!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtActualCount
        '
        Me.txtActualCount.CanShrink = True
        Me.txtActualCount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtActualCount.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 320.0!)
        Me.txtActualCount.Name = "txtActualCount"
        Me.txtActualCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtActualCount.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtActualCount.StylePriority.UseFont = False
        Me.txtActualCount.Text = "ActualCount"
        '
        'lblActualCount
        '
        Me.lblActualCount.CanShrink = True
        Me.lblActualCount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblActualCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 320.0!)
        Me.lblActualCount.Name = "lblActualCount"
        Me.lblActualCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualCount.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblActualCount.StylePriority.UseFont = False
        Me.lblActualCount.Text = "Actual Attendance:"
        '
        'txtEstimatedCount
        '
        Me.txtEstimatedCount.CanShrink = True
        Me.txtEstimatedCount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEstimatedCount.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 300.0!)
        Me.txtEstimatedCount.Name = "txtEstimatedCount"
        Me.txtEstimatedCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEstimatedCount.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtEstimatedCount.StylePriority.UseFont = False
        Me.txtEstimatedCount.Text = "EstimatedCount"
        '
        'lblEstimatedCount
        '
        Me.lblEstimatedCount.CanShrink = True
        Me.lblEstimatedCount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblEstimatedCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.lblEstimatedCount.Name = "lblEstimatedCount"
        Me.lblEstimatedCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEstimatedCount.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblEstimatedCount.StylePriority.UseFont = False
        Me.lblEstimatedCount.Text = "Estimated Attendance:"
        '
        'txtAltEmailAddress
        '
        Me.txtAltEmailAddress.CanShrink = True
        Me.txtAltEmailAddress.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAltEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 280.0!)
        Me.txtAltEmailAddress.Name = "txtAltEmailAddress"
        Me.txtAltEmailAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAltEmailAddress.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtAltEmailAddress.StylePriority.UseFont = False
        Me.txtAltEmailAddress.Text = "AltEmailAddress"
        '
        'lblAltEmailAddress
        '
        Me.lblAltEmailAddress.CanShrink = True
        Me.lblAltEmailAddress.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblAltEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 280.0!)
        Me.lblAltEmailAddress.Name = "lblAltEmailAddress"
        Me.lblAltEmailAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAltEmailAddress.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblAltEmailAddress.StylePriority.UseFont = False
        Me.lblAltEmailAddress.Text = "Email Address:"
        '
        'txtAltFax
        '
        Me.txtAltFax.CanShrink = True
        Me.txtAltFax.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAltFax.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 260.0!)
        Me.txtAltFax.Name = "txtAltFax"
        Me.txtAltFax.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAltFax.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtAltFax.StylePriority.UseFont = False
        Me.txtAltFax.Text = "AltFax"
        '
        'lblAltFaxLabel
        '
        Me.lblAltFaxLabel.CanShrink = True
        Me.lblAltFaxLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblAltFaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 260.0!)
        Me.lblAltFaxLabel.Name = "lblAltFaxLabel"
        Me.lblAltFaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAltFaxLabel.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblAltFaxLabel.StylePriority.UseFont = False
        Me.lblAltFaxLabel.Text = "AltFaxLabel"
        '
        'txtAltPhone
        '
        Me.txtAltPhone.CanShrink = True
        Me.txtAltPhone.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAltPhone.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 240.0!)
        Me.txtAltPhone.Name = "txtAltPhone"
        Me.txtAltPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAltPhone.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtAltPhone.StylePriority.UseFont = False
        Me.txtAltPhone.Text = "AltPhone"
        '
        'lblAltPhoneLabel
        '
        Me.lblAltPhoneLabel.CanShrink = True
        Me.lblAltPhoneLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblAltPhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 240.0!)
        Me.lblAltPhoneLabel.Name = "lblAltPhoneLabel"
        Me.lblAltPhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAltPhoneLabel.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblAltPhoneLabel.StylePriority.UseFont = False
        Me.lblAltPhoneLabel.Text = "AltPhoneLabel"
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAltContact.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 220.0!)
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAltContact.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtAltContact.StylePriority.UseFont = False
        Me.txtAltContact.Text = "AltContact"
        '
        'lblAltContact
        '
        Me.lblAltContact.CanShrink = True
        Me.lblAltContact.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblAltContact.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 220.0!)
        Me.lblAltContact.Name = "lblAltContact"
        Me.lblAltContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAltContact.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblAltContact.StylePriority.UseFont = False
        Me.lblAltContact.Text = "Alt Contact:"
        '
        'txtSalesperson
        '
        Me.txtSalesperson.CanShrink = True
        Me.txtSalesperson.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSalesperson.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 200.0!)
        Me.txtSalesperson.Name = "txtSalesperson"
        Me.txtSalesperson.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSalesperson.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtSalesperson.StylePriority.UseFont = False
        Me.txtSalesperson.Text = "Salesperson"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.CanShrink = True
        Me.lblSalesperson.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblSalesperson.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSalesperson.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblSalesperson.StylePriority.UseFont = False
        Me.lblSalesperson.Text = "Salesperson:"
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEventCoordinator.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 180.0!)
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEventCoordinator.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtEventCoordinator.StylePriority.UseFont = False
        Me.txtEventCoordinator.Text = "EventCoordinator"
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.CanShrink = True
        Me.lblEventCoordinator.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblEventCoordinator.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 180.0!)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEventCoordinator.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblEventCoordinator.StylePriority.UseFont = False
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        '
        'txtSalesCategory
        '
        Me.txtSalesCategory.CanShrink = True
        Me.txtSalesCategory.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSalesCategory.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 160.0!)
        Me.txtSalesCategory.Name = "txtSalesCategory"
        Me.txtSalesCategory.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSalesCategory.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtSalesCategory.StylePriority.UseFont = False
        Me.txtSalesCategory.Text = "SalesCategory"
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.CanShrink = True
        Me.lblSalesCategory.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblSalesCategory.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 160.0!)
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSalesCategory.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblSalesCategory.StylePriority.UseFont = False
        Me.lblSalesCategory.Text = "Sales Category:"
        '
        'txtPONumber
        '
        Me.txtPONumber.CanShrink = True
        Me.txtPONumber.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPONumber.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 140.0!)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPONumber.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtPONumber.StylePriority.UseFont = False
        Me.txtPONumber.Text = "PONumber"
        '
        'lblPONumber
        '
        Me.lblPONumber.CanShrink = True
        Me.lblPONumber.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblPONumber.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 140.0!)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPONumber.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblPONumber.StylePriority.UseFont = False
        Me.lblPONumber.Text = "PO Number:"
        '
        'txtBillingReference
        '
        Me.txtBillingReference.CanShrink = True
        Me.txtBillingReference.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtBillingReference.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 120.0!)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtBillingReference.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtBillingReference.StylePriority.UseFont = False
        Me.txtBillingReference.Text = "BillingReference"
        '
        'lblBillingReference
        '
        Me.lblBillingReference.CanShrink = True
        Me.lblBillingReference.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblBillingReference.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 120.0!)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBillingReference.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblBillingReference.StylePriority.UseFont = False
        Me.lblBillingReference.Text = "Billing Reference:"
        '
        'txtEventType
        '
        Me.txtEventType.CanShrink = True
        Me.txtEventType.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEventType.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 100.0!)
        Me.txtEventType.Name = "txtEventType"
        Me.txtEventType.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEventType.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtEventType.StylePriority.UseFont = False
        Me.txtEventType.Text = "EventType"
        '
        'lblEventType
        '
        Me.lblEventType.CanShrink = True
        Me.lblEventType.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblEventType.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEventType.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblEventType.StylePriority.UseFont = False
        Me.lblEventType.Text = "Event Type:"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.CanShrink = True
        Me.txtEmailAddress.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 79.99998!)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEmailAddress.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtEmailAddress.StylePriority.UseFont = False
        Me.txtEmailAddress.Text = "EmailAddress"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.CanShrink = True
        Me.lblEmailAddress.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 79.99998!)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEmailAddress.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblEmailAddress.StylePriority.UseFont = False
        Me.lblEmailAddress.Text = "Email Address:"
        '
        'txtFax
        '
        Me.txtFax.CanShrink = True
        Me.txtFax.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtFax.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 59.99999!)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtFax.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtFax.StylePriority.UseFont = False
        Me.txtFax.Text = "Fax"
        '
        'lblFaxLabel
        '
        Me.lblFaxLabel.CanShrink = True
        Me.lblFaxLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblFaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 59.99999!)
        Me.lblFaxLabel.Name = "lblFaxLabel"
        Me.lblFaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFaxLabel.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblFaxLabel.StylePriority.UseFont = False
        Me.lblFaxLabel.Text = "FaxLabel"
        '
        'txtPhone
        '
        Me.txtPhone.CanShrink = True
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPhone.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 39.99999!)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPhone.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtPhone.StylePriority.UseFont = False
        Me.txtPhone.Text = "Phone"
        '
        'lblPhoneLabel
        '
        Me.lblPhoneLabel.CanShrink = True
        Me.lblPhoneLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblPhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 39.99999!)
        Me.lblPhoneLabel.Name = "lblPhoneLabel"
        Me.lblPhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPhoneLabel.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblPhoneLabel.StylePriority.UseFont = False
        Me.lblPhoneLabel.Text = "PhoneLabel"
        '
        'txtStatus
        '
        Me.txtStatus.CanShrink = True
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtStatus.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 20.0!)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtStatus.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtStatus.StylePriority.UseFont = False
        Me.txtStatus.Text = "StatusDescription"
        '
        'lblStatus
        '
        Me.lblStatus.CanShrink = True
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblStatus.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 20.0!)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblStatus.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblStatus.StylePriority.UseFont = False
        Me.lblStatus.Text = "Status:"
        '
        'txtEventName
        '
        Me.txtEventName.CanShrink = True
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEventName.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 0.0!)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEventName.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.txtEventName.StylePriority.UseFont = False
        Me.txtEventName.Text = "EventName"
        '
        'lblEventName
        '
        Me.lblEventName.CanShrink = True
        Me.lblEventName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblEventName.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEventName.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblEventName.StylePriority.UseFont = False
        Me.lblEventName.Text = "Event Name:"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'rptDXConfirmationHeader
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(50, 40, 0, 0)
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents lblEventName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEventName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPhone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAltPhone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAltPhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAltContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAltContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSalesperson As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSalesperson As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEventCoordinator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEventCoordinator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSalesCategory As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSalesCategory As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPONumber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPONumber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBillingReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBillingReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEventType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEventType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEmailAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmailAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtActualCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblActualCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEstimatedCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEstimatedCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAltEmailAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAltEmailAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAltFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAltFaxLabel As DevExpress.XtraReports.UI.XRLabel
End Class
