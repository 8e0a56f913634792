<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptConfirmationHeader
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptConfirmationHeader))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.lblEventName = New DataDynamics.ActiveReports.Label()
        Me.lblEventType = New DataDynamics.ActiveReports.Label()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtFax = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox()
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label()
        Me.lblPONumber = New DataDynamics.ActiveReports.Label()
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox()
        Me.lblAltContact = New DataDynamics.ActiveReports.Label()
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox()
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label()
        Me.txtAltPhone = New DataDynamics.ActiveReports.TextBox()
        Me.lblEmailAddress = New DataDynamics.ActiveReports.Label()
        Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltFax = New DataDynamics.ActiveReports.TextBox()
        Me.lblAltEmailAddress = New DataDynamics.ActiveReports.Label()
        Me.txtAltEmailAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblSalesperson = New DataDynamics.ActiveReports.Label()
        Me.txtSalesperson = New DataDynamics.ActiveReports.TextBox()
        Me.lblSalesCategory = New DataDynamics.ActiveReports.Label()
        Me.txtSalesCategoryDescription = New DataDynamics.ActiveReports.TextBox()
        Me.lblReservationStatus = New DataDynamics.ActiveReports.Label()
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox()
        Me.lblEstimatedCount = New DataDynamics.ActiveReports.Label()
        Me.txtEstimatedCount = New DataDynamics.ActiveReports.TextBox()
        Me.lblActualCount = New DataDynamics.ActiveReports.Label()
        Me.txtActualCount = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtPhoneLabel = New DataDynamics.ActiveReports.TextBox()
        Me.txtFaxLabel = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltPhoneLabel = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltFaxLabel = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAltEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSalesCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReservationStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblActualCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhoneLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltPhoneLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltFaxLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblEventName, Me.lblEventType, Me.txtEventName, Me.txtPhone, Me.txtFax, Me.txtEventTypeDescription, Me.txtBillingReference, Me.lblBillingReference, Me.lblPONumber, Me.txtPONumber, Me.lblAltContact, Me.txtAltContact, Me.txtEventCoordinator, Me.lblEventCoordinator, Me.txtAltPhone, Me.lblEmailAddress, Me.txtEmailAddress, Me.txtAltFax, Me.lblAltEmailAddress, Me.txtAltEmailAddress, Me.lblSalesperson, Me.txtSalesperson, Me.lblSalesCategory, Me.txtSalesCategoryDescription, Me.lblReservationStatus, Me.txtStatusDescription, Me.lblEstimatedCount, Me.txtEstimatedCount, Me.lblActualCount, Me.txtActualCount, Me.txtPhoneLabel, Me.txtFaxLabel, Me.txtAltPhoneLabel, Me.txtAltFaxLabel})
        Me.Detail.Height = 3.40625!
        Me.Detail.Name = "Detail"
        '
        'lblEventName
        '
        Me.lblEventName.Border.BottomColor = System.Drawing.Color.Black
        Me.lblEventName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventName.Border.LeftColor = System.Drawing.Color.Black
        Me.lblEventName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventName.Border.RightColor = System.Drawing.Color.Black
        Me.lblEventName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventName.Border.TopColor = System.Drawing.Color.Black
        Me.lblEventName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventName.Height = 0.2!
        Me.lblEventName.HyperLink = Nothing
        Me.lblEventName.Left = 0.0!
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Style = "ddo-char-set: 0; "
        Me.lblEventName.Text = "Event Name:"
        Me.lblEventName.Top = 0.0!
        Me.lblEventName.Width = 1.4375!
        '
        'lblEventType
        '
        Me.lblEventType.Border.BottomColor = System.Drawing.Color.Black
        Me.lblEventType.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventType.Border.LeftColor = System.Drawing.Color.Black
        Me.lblEventType.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventType.Border.RightColor = System.Drawing.Color.Black
        Me.lblEventType.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventType.Border.TopColor = System.Drawing.Color.Black
        Me.lblEventType.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventType.Height = 0.2!
        Me.lblEventType.HyperLink = Nothing
        Me.lblEventType.Left = 0.0!
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Style = "ddo-char-set: 0; "
        Me.lblEventType.Text = "Event Type:"
        Me.lblEventType.Top = 1.0!
        Me.lblEventType.Width = 1.4375!
        '
        'txtEventName
        '
        Me.txtEventName.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEventName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEventName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.RightColor = System.Drawing.Color.Black
        Me.txtEventName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.TopColor = System.Drawing.Color.Black
        Me.txtEventName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.CanShrink = True
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.2!
        Me.txtEventName.Left = 1.48!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "ddo-char-set: 0; "
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.0!
        Me.txtEventName.Width = 2.0!
        '
        'txtPhone
        '
        Me.txtPhone.Border.BottomColor = System.Drawing.Color.Black
        Me.txtPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.LeftColor = System.Drawing.Color.Black
        Me.txtPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.RightColor = System.Drawing.Color.Black
        Me.txtPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.TopColor = System.Drawing.Color.Black
        Me.txtPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.CanShrink = True
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.Height = 0.2!
        Me.txtPhone.Left = 1.48!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Style = "ddo-char-set: 0; "
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Top = 0.3999999!
        Me.txtPhone.Width = 2.0!
        '
        'txtFax
        '
        Me.txtFax.Border.BottomColor = System.Drawing.Color.Black
        Me.txtFax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFax.Border.LeftColor = System.Drawing.Color.Black
        Me.txtFax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFax.Border.RightColor = System.Drawing.Color.Black
        Me.txtFax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFax.Border.TopColor = System.Drawing.Color.Black
        Me.txtFax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFax.CanShrink = True
        Me.txtFax.DataField = "Fax"
        Me.txtFax.Height = 0.2!
        Me.txtFax.Left = 1.48!
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Style = "ddo-char-set: 0; "
        Me.txtFax.Text = "Fax"
        Me.txtFax.Top = 0.5999999!
        Me.txtFax.Width = 2.0!
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEventTypeDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventTypeDescription.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEventTypeDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventTypeDescription.Border.RightColor = System.Drawing.Color.Black
        Me.txtEventTypeDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventTypeDescription.Border.TopColor = System.Drawing.Color.Black
        Me.txtEventTypeDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventTypeDescription.CanShrink = True
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.Height = 0.2!
        Me.txtEventTypeDescription.Left = 1.48!
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.Style = "ddo-char-set: 0; "
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        Me.txtEventTypeDescription.Top = 1.0!
        Me.txtEventTypeDescription.Width = 2.0!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.Border.BottomColor = System.Drawing.Color.Black
        Me.txtBillingReference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBillingReference.Border.LeftColor = System.Drawing.Color.Black
        Me.txtBillingReference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBillingReference.Border.RightColor = System.Drawing.Color.Black
        Me.txtBillingReference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBillingReference.Border.TopColor = System.Drawing.Color.Black
        Me.txtBillingReference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBillingReference.CanShrink = True
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.2!
        Me.txtBillingReference.Left = 1.48!
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Style = "ddo-char-set: 0; "
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 1.2!
        Me.txtBillingReference.Width = 2.0!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Border.BottomColor = System.Drawing.Color.Black
        Me.lblBillingReference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBillingReference.Border.LeftColor = System.Drawing.Color.Black
        Me.lblBillingReference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBillingReference.Border.RightColor = System.Drawing.Color.Black
        Me.lblBillingReference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBillingReference.Border.TopColor = System.Drawing.Color.Black
        Me.lblBillingReference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBillingReference.Height = 0.2!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 0.0!
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = "ddo-char-set: 0; white-space: nowrap; "
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.Top = 1.2!
        Me.lblBillingReference.Width = 1.4375!
        '
        'lblPONumber
        '
        Me.lblPONumber.Border.BottomColor = System.Drawing.Color.Black
        Me.lblPONumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPONumber.Border.LeftColor = System.Drawing.Color.Black
        Me.lblPONumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPONumber.Border.RightColor = System.Drawing.Color.Black
        Me.lblPONumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPONumber.Border.TopColor = System.Drawing.Color.Black
        Me.lblPONumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPONumber.Height = 0.2!
        Me.lblPONumber.HyperLink = Nothing
        Me.lblPONumber.Left = 0.0!
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Style = "ddo-char-set: 0; white-space: nowrap; "
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.Top = 1.4!
        Me.lblPONumber.Width = 1.4375!
        '
        'txtPONumber
        '
        Me.txtPONumber.Border.BottomColor = System.Drawing.Color.Black
        Me.txtPONumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPONumber.Border.LeftColor = System.Drawing.Color.Black
        Me.txtPONumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPONumber.Border.RightColor = System.Drawing.Color.Black
        Me.txtPONumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPONumber.Border.TopColor = System.Drawing.Color.Black
        Me.txtPONumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPONumber.CanShrink = True
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Height = 0.2!
        Me.txtPONumber.Left = 1.48!
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Style = "ddo-char-set: 0; "
        Me.txtPONumber.Text = "PONumber"
        Me.txtPONumber.Top = 1.4!
        Me.txtPONumber.Width = 2.0!
        '
        'lblAltContact
        '
        Me.lblAltContact.Border.BottomColor = System.Drawing.Color.Black
        Me.lblAltContact.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltContact.Border.LeftColor = System.Drawing.Color.Black
        Me.lblAltContact.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltContact.Border.RightColor = System.Drawing.Color.Black
        Me.lblAltContact.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltContact.Border.TopColor = System.Drawing.Color.Black
        Me.lblAltContact.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltContact.Height = 0.2!
        Me.lblAltContact.HyperLink = Nothing
        Me.lblAltContact.Left = 0.0!
        Me.lblAltContact.Name = "lblAltContact"
        Me.lblAltContact.Style = "ddo-char-set: 0; "
        Me.lblAltContact.Text = "Alt Contact:"
        Me.lblAltContact.Top = 2.2!
        Me.lblAltContact.Width = 1.4375!
        '
        'txtAltContact
        '
        Me.txtAltContact.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltContact.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltContact.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltContact.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltContact.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.Height = 0.2!
        Me.txtAltContact.Left = 1.48!
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Style = "ddo-char-set: 0; "
        Me.txtAltContact.Text = "AltContact"
        Me.txtAltContact.Top = 2.2!
        Me.txtAltContact.Width = 2.0!
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.RightColor = System.Drawing.Color.Black
        Me.txtEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.TopColor = System.Drawing.Color.Black
        Me.txtEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.Height = 0.2!
        Me.txtEventCoordinator.Left = 1.48!
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Style = "ddo-char-set: 0; "
        Me.txtEventCoordinator.Text = "EventCoordinator"
        Me.txtEventCoordinator.Top = 1.8!
        Me.txtEventCoordinator.Width = 2.0!
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.Border.BottomColor = System.Drawing.Color.Black
        Me.lblEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.LeftColor = System.Drawing.Color.Black
        Me.lblEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.RightColor = System.Drawing.Color.Black
        Me.lblEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Border.TopColor = System.Drawing.Color.Black
        Me.lblEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEventCoordinator.Height = 0.2!
        Me.lblEventCoordinator.HyperLink = Nothing
        Me.lblEventCoordinator.Left = 0.0!
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Style = "ddo-char-set: 0; "
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.Top = 1.8!
        Me.lblEventCoordinator.Width = 1.4375!
        '
        'txtAltPhone
        '
        Me.txtAltPhone.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.CanShrink = True
        Me.txtAltPhone.DataField = "AltPhone"
        Me.txtAltPhone.Height = 0.2!
        Me.txtAltPhone.Left = 1.48!
        Me.txtAltPhone.Name = "txtAltPhone"
        Me.txtAltPhone.Style = "ddo-char-set: 0; "
        Me.txtAltPhone.Text = "Phone"
        Me.txtAltPhone.Top = 2.4!
        Me.txtAltPhone.Width = 2.0!
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Border.BottomColor = System.Drawing.Color.Black
        Me.lblEmailAddress.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEmailAddress.Border.LeftColor = System.Drawing.Color.Black
        Me.lblEmailAddress.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEmailAddress.Border.RightColor = System.Drawing.Color.Black
        Me.lblEmailAddress.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEmailAddress.Border.TopColor = System.Drawing.Color.Black
        Me.lblEmailAddress.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEmailAddress.Height = 0.2!
        Me.lblEmailAddress.HyperLink = Nothing
        Me.lblEmailAddress.Left = 0.0!
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Style = "ddo-char-set: 0; "
        Me.lblEmailAddress.Text = "Email Address:"
        Me.lblEmailAddress.Top = 0.8!
        Me.lblEmailAddress.Width = 1.4375!
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEmailAddress.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEmailAddress.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEmailAddress.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEmailAddress.Border.RightColor = System.Drawing.Color.Black
        Me.txtEmailAddress.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEmailAddress.Border.TopColor = System.Drawing.Color.Black
        Me.txtEmailAddress.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEmailAddress.CanShrink = True
        Me.txtEmailAddress.DataField = "EmailAddress"
        Me.txtEmailAddress.Height = 0.2!
        Me.txtEmailAddress.Left = 1.48!
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Style = "ddo-char-set: 0; "
        Me.txtEmailAddress.Text = "EmailAddress"
        Me.txtEmailAddress.Top = 0.8!
        Me.txtEmailAddress.Width = 2.0!
        '
        'txtAltFax
        '
        Me.txtAltFax.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltFax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFax.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltFax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFax.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltFax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFax.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltFax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFax.CanShrink = True
        Me.txtAltFax.DataField = "AltFax"
        Me.txtAltFax.Height = 0.2!
        Me.txtAltFax.Left = 1.48!
        Me.txtAltFax.Name = "txtAltFax"
        Me.txtAltFax.Style = "ddo-char-set: 0; "
        Me.txtAltFax.Text = "AltFax"
        Me.txtAltFax.Top = 2.6!
        Me.txtAltFax.Width = 2.0!
        '
        'lblAltEmailAddress
        '
        Me.lblAltEmailAddress.Border.BottomColor = System.Drawing.Color.Black
        Me.lblAltEmailAddress.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltEmailAddress.Border.LeftColor = System.Drawing.Color.Black
        Me.lblAltEmailAddress.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltEmailAddress.Border.RightColor = System.Drawing.Color.Black
        Me.lblAltEmailAddress.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltEmailAddress.Border.TopColor = System.Drawing.Color.Black
        Me.lblAltEmailAddress.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAltEmailAddress.Height = 0.2!
        Me.lblAltEmailAddress.HyperLink = Nothing
        Me.lblAltEmailAddress.Left = 0.0!
        Me.lblAltEmailAddress.Name = "lblAltEmailAddress"
        Me.lblAltEmailAddress.Style = "ddo-char-set: 0; "
        Me.lblAltEmailAddress.Text = "Email Address:"
        Me.lblAltEmailAddress.Top = 2.8!
        Me.lblAltEmailAddress.Width = 1.4375!
        '
        'txtAltEmailAddress
        '
        Me.txtAltEmailAddress.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltEmailAddress.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltEmailAddress.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltEmailAddress.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltEmailAddress.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltEmailAddress.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltEmailAddress.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltEmailAddress.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltEmailAddress.CanShrink = True
        Me.txtAltEmailAddress.DataField = "AltEmailAddress"
        Me.txtAltEmailAddress.Height = 0.2!
        Me.txtAltEmailAddress.Left = 1.48!
        Me.txtAltEmailAddress.Name = "txtAltEmailAddress"
        Me.txtAltEmailAddress.Style = "ddo-char-set: 0; "
        Me.txtAltEmailAddress.Text = "AltEmailAddress"
        Me.txtAltEmailAddress.Top = 2.8!
        Me.txtAltEmailAddress.Width = 2.0!
        '
        'lblSalesperson
        '
        Me.lblSalesperson.Border.BottomColor = System.Drawing.Color.Black
        Me.lblSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.LeftColor = System.Drawing.Color.Black
        Me.lblSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.RightColor = System.Drawing.Color.Black
        Me.lblSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Border.TopColor = System.Drawing.Color.Black
        Me.lblSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesperson.Height = 0.2!
        Me.lblSalesperson.HyperLink = Nothing
        Me.lblSalesperson.Left = 0.0!
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Style = "ddo-char-set: 0; "
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.Top = 2.0!
        Me.lblSalesperson.Width = 1.4375!
        '
        'txtSalesperson
        '
        Me.txtSalesperson.Border.BottomColor = System.Drawing.Color.Black
        Me.txtSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.LeftColor = System.Drawing.Color.Black
        Me.txtSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.RightColor = System.Drawing.Color.Black
        Me.txtSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.Border.TopColor = System.Drawing.Color.Black
        Me.txtSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesperson.CanShrink = True
        Me.txtSalesperson.DataField = "Salesperson"
        Me.txtSalesperson.Height = 0.2!
        Me.txtSalesperson.Left = 1.48!
        Me.txtSalesperson.Name = "txtSalesperson"
        Me.txtSalesperson.Style = "ddo-char-set: 0; "
        Me.txtSalesperson.Text = "Salesperson"
        Me.txtSalesperson.Top = 2.0!
        Me.txtSalesperson.Width = 2.0!
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.Border.BottomColor = System.Drawing.Color.Black
        Me.lblSalesCategory.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesCategory.Border.LeftColor = System.Drawing.Color.Black
        Me.lblSalesCategory.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesCategory.Border.RightColor = System.Drawing.Color.Black
        Me.lblSalesCategory.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesCategory.Border.TopColor = System.Drawing.Color.Black
        Me.lblSalesCategory.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSalesCategory.Height = 0.2!
        Me.lblSalesCategory.HyperLink = Nothing
        Me.lblSalesCategory.Left = 0.0!
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Style = "ddo-char-set: 0; "
        Me.lblSalesCategory.Text = "Sales Category:"
        Me.lblSalesCategory.Top = 1.6!
        Me.lblSalesCategory.Width = 1.4375!
        '
        'txtSalesCategoryDescription
        '
        Me.txtSalesCategoryDescription.Border.BottomColor = System.Drawing.Color.Black
        Me.txtSalesCategoryDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesCategoryDescription.Border.LeftColor = System.Drawing.Color.Black
        Me.txtSalesCategoryDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesCategoryDescription.Border.RightColor = System.Drawing.Color.Black
        Me.txtSalesCategoryDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesCategoryDescription.Border.TopColor = System.Drawing.Color.Black
        Me.txtSalesCategoryDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSalesCategoryDescription.CanShrink = True
        Me.txtSalesCategoryDescription.DataField = "SalesCategoryDescription"
        Me.txtSalesCategoryDescription.Height = 0.2!
        Me.txtSalesCategoryDescription.Left = 1.48!
        Me.txtSalesCategoryDescription.Name = "txtSalesCategoryDescription"
        Me.txtSalesCategoryDescription.Style = "ddo-char-set: 0; "
        Me.txtSalesCategoryDescription.Text = "SalesCategoryDescription"
        Me.txtSalesCategoryDescription.Top = 1.6!
        Me.txtSalesCategoryDescription.Width = 2.0!
        '
        'lblReservationStatus
        '
        Me.lblReservationStatus.Border.BottomColor = System.Drawing.Color.Black
        Me.lblReservationStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReservationStatus.Border.LeftColor = System.Drawing.Color.Black
        Me.lblReservationStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReservationStatus.Border.RightColor = System.Drawing.Color.Black
        Me.lblReservationStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReservationStatus.Border.TopColor = System.Drawing.Color.Black
        Me.lblReservationStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReservationStatus.Height = 0.2!
        Me.lblReservationStatus.HyperLink = Nothing
        Me.lblReservationStatus.Left = 0.0!
        Me.lblReservationStatus.Name = "lblReservationStatus"
        Me.lblReservationStatus.Style = "ddo-char-set: 0; "
        Me.lblReservationStatus.Text = "Status:"
        Me.lblReservationStatus.Top = 0.2!
        Me.lblReservationStatus.Width = 1.4375!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.Border.BottomColor = System.Drawing.Color.Black
        Me.txtStatusDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.LeftColor = System.Drawing.Color.Black
        Me.txtStatusDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.RightColor = System.Drawing.Color.Black
        Me.txtStatusDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.TopColor = System.Drawing.Color.Black
        Me.txtStatusDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.CanShrink = True
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.2!
        Me.txtStatusDescription.Left = 1.48!
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "ddo-char-set: 0; "
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0.2!
        Me.txtStatusDescription.Width = 2.0!
        '
        'lblEstimatedCount
        '
        Me.lblEstimatedCount.Border.BottomColor = System.Drawing.Color.Black
        Me.lblEstimatedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEstimatedCount.Border.LeftColor = System.Drawing.Color.Black
        Me.lblEstimatedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEstimatedCount.Border.RightColor = System.Drawing.Color.Black
        Me.lblEstimatedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEstimatedCount.Border.TopColor = System.Drawing.Color.Black
        Me.lblEstimatedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEstimatedCount.Height = 0.2!
        Me.lblEstimatedCount.HyperLink = Nothing
        Me.lblEstimatedCount.Left = 0.0!
        Me.lblEstimatedCount.Name = "lblEstimatedCount"
        Me.lblEstimatedCount.Style = "ddo-char-set: 0; "
        Me.lblEstimatedCount.Text = "Estimated Attendance:"
        Me.lblEstimatedCount.Top = 3.0!
        Me.lblEstimatedCount.Width = 1.4375!
        '
        'txtEstimatedCount
        '
        Me.txtEstimatedCount.Border.BottomColor = System.Drawing.Color.Black
        Me.txtEstimatedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.LeftColor = System.Drawing.Color.Black
        Me.txtEstimatedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.RightColor = System.Drawing.Color.Black
        Me.txtEstimatedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.TopColor = System.Drawing.Color.Black
        Me.txtEstimatedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.CanShrink = True
        Me.txtEstimatedCount.DataField = "EstimatedCount"
        Me.txtEstimatedCount.Height = 0.2!
        Me.txtEstimatedCount.Left = 1.48!
        Me.txtEstimatedCount.Name = "txtEstimatedCount"
        Me.txtEstimatedCount.Style = "ddo-char-set: 0; "
        Me.txtEstimatedCount.Text = "EstimatedCount"
        Me.txtEstimatedCount.Top = 3.0!
        Me.txtEstimatedCount.Width = 2.0!
        '
        'lblActualCount
        '
        Me.lblActualCount.Border.BottomColor = System.Drawing.Color.Black
        Me.lblActualCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblActualCount.Border.LeftColor = System.Drawing.Color.Black
        Me.lblActualCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblActualCount.Border.RightColor = System.Drawing.Color.Black
        Me.lblActualCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblActualCount.Border.TopColor = System.Drawing.Color.Black
        Me.lblActualCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblActualCount.Height = 0.2!
        Me.lblActualCount.HyperLink = Nothing
        Me.lblActualCount.Left = 0.0!
        Me.lblActualCount.Name = "lblActualCount"
        Me.lblActualCount.Style = "ddo-char-set: 0; "
        Me.lblActualCount.Text = "Actual Attendance:"
        Me.lblActualCount.Top = 3.2!
        Me.lblActualCount.Width = 1.4375!
        '
        'txtActualCount
        '
        Me.txtActualCount.Border.BottomColor = System.Drawing.Color.Black
        Me.txtActualCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActualCount.Border.LeftColor = System.Drawing.Color.Black
        Me.txtActualCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActualCount.Border.RightColor = System.Drawing.Color.Black
        Me.txtActualCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActualCount.Border.TopColor = System.Drawing.Color.Black
        Me.txtActualCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActualCount.CanShrink = True
        Me.txtActualCount.DataField = "ActualCount"
        Me.txtActualCount.Height = 0.2!
        Me.txtActualCount.Left = 1.48!
        Me.txtActualCount.Name = "txtActualCount"
        Me.txtActualCount.Style = "ddo-char-set: 0; "
        Me.txtActualCount.Text = "ActualCount"
        Me.txtActualCount.Top = 3.2!
        Me.txtActualCount.Width = 2.0!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtPhoneLabel
        '
        Me.txtPhoneLabel.Border.BottomColor = System.Drawing.Color.Black
        Me.txtPhoneLabel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhoneLabel.Border.LeftColor = System.Drawing.Color.Black
        Me.txtPhoneLabel.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhoneLabel.Border.RightColor = System.Drawing.Color.Black
        Me.txtPhoneLabel.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhoneLabel.Border.TopColor = System.Drawing.Color.Black
        Me.txtPhoneLabel.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhoneLabel.CanShrink = True
        Me.txtPhoneLabel.DataField = "PhoneLabel"
        Me.txtPhoneLabel.Height = 0.2!
        Me.txtPhoneLabel.Left = 0.0!
        Me.txtPhoneLabel.Name = "txtPhoneLabel"
        Me.txtPhoneLabel.Style = "ddo-char-set: 0; "
        Me.txtPhoneLabel.Text = "PhoneLabel"
        Me.txtPhoneLabel.Top = 0.4!
        Me.txtPhoneLabel.Width = 1.4375!
        '
        'txtFaxLabel
        '
        Me.txtFaxLabel.Border.BottomColor = System.Drawing.Color.Black
        Me.txtFaxLabel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFaxLabel.Border.LeftColor = System.Drawing.Color.Black
        Me.txtFaxLabel.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFaxLabel.Border.RightColor = System.Drawing.Color.Black
        Me.txtFaxLabel.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFaxLabel.Border.TopColor = System.Drawing.Color.Black
        Me.txtFaxLabel.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFaxLabel.CanShrink = True
        Me.txtFaxLabel.DataField = "FaxLabel"
        Me.txtFaxLabel.Height = 0.2!
        Me.txtFaxLabel.Left = 0.0!
        Me.txtFaxLabel.Name = "txtFaxLabel"
        Me.txtFaxLabel.Style = "ddo-char-set: 0; "
        Me.txtFaxLabel.Text = "FaxLabel"
        Me.txtFaxLabel.Top = 0.6!
        Me.txtFaxLabel.Width = 1.4375!
        '
        'txtAltPhoneLabel
        '
        Me.txtAltPhoneLabel.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltPhoneLabel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhoneLabel.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltPhoneLabel.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhoneLabel.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltPhoneLabel.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhoneLabel.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltPhoneLabel.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhoneLabel.CanShrink = True
        Me.txtAltPhoneLabel.DataField = "AltPhoneLabel"
        Me.txtAltPhoneLabel.Height = 0.2!
        Me.txtAltPhoneLabel.Left = 0.0!
        Me.txtAltPhoneLabel.Name = "txtAltPhoneLabel"
        Me.txtAltPhoneLabel.Style = "ddo-char-set: 0; "
        Me.txtAltPhoneLabel.Text = "AltPhoneLabel"
        Me.txtAltPhoneLabel.Top = 2.4!
        Me.txtAltPhoneLabel.Width = 1.4375!
        '
        'txtAltFaxLabel
        '
        Me.txtAltFaxLabel.Border.BottomColor = System.Drawing.Color.Black
        Me.txtAltFaxLabel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFaxLabel.Border.LeftColor = System.Drawing.Color.Black
        Me.txtAltFaxLabel.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFaxLabel.Border.RightColor = System.Drawing.Color.Black
        Me.txtAltFaxLabel.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFaxLabel.Border.TopColor = System.Drawing.Color.Black
        Me.txtAltFaxLabel.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltFaxLabel.CanShrink = True
        Me.txtAltFaxLabel.DataField = "AltFaxLabel"
        Me.txtAltFaxLabel.Height = 0.2!
        Me.txtAltFaxLabel.Left = 0.0!
        Me.txtAltFaxLabel.Name = "txtAltFaxLabel"
        Me.txtAltFaxLabel.Style = "ddo-char-set: 0; "
        Me.txtAltFaxLabel.Text = "AltFaxLabel"
        Me.txtAltFaxLabel.Top = 2.6!
        Me.txtAltFaxLabel.Width = 1.4375!
        '
        'rptConfirmationHeader
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 3.479167!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
                    "l; font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAltEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSalesCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReservationStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblActualCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhoneLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltPhoneLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltFaxLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents lblEventName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAltContact As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAltPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEmailAddress As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAltEmailAddress As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAltEmailAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSalesperson As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSalesperson As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSalesCategory As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSalesCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReservationStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEstimatedCount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEstimatedCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblActualCount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtActualCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhoneLabel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFaxLabel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltPhoneLabel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltFaxLabel As DataDynamics.ActiveReports.TextBox
End Class
