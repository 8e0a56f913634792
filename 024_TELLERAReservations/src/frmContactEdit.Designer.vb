<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtExternalReference As System.Windows.Forms.TextBox
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents lblExternalReference As TELLERA.Common.Controls.Label
    Friend WithEvents lblCountry As TELLERA.Common.Controls.Label
    Friend WithEvents lblCityStateZip As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddress As TELLERA.Common.Controls.Label
    Friend WithEvents chkUseGroupAddress As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInternational As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDefaultContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lcbPhoneLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbFaxLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents btnEmailSearch As TELLERA.Common.Controls.SearchButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.lcbFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.btnEmailSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkDefaultContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkInternational = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUseGroupAddress = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtExternalReference = New System.Windows.Forms.TextBox()
        Me.lblExternalReference = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.lblCountry = New TELLERA.Common.Controls.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCityStateZip = New TELLERA.Common.Controls.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblAddress = New TELLERA.Common.Controls.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(680, 411)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(613, 427)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(530, 427)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'tabAudit
        '
        Me.tabAudit.Size = New System.Drawing.Size(584, 327)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 427)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(458, 427)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.lcbFaxLabel)
        Me.tabDescription.Controls.Add(Me.lcbPhoneLabel)
        Me.tabDescription.Controls.Add(Me.btnEmailSearch)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.chkDefaultContact)
        Me.tabDescription.Controls.Add(Me.chkInternational)
        Me.tabDescription.Controls.Add(Me.chkUseGroupAddress)
        Me.tabDescription.Controls.Add(Me.txtGroup)
        Me.tabDescription.Controls.Add(Me.lblGroup)
        Me.tabDescription.Controls.Add(Me.txtExternalReference)
        Me.tabDescription.Controls.Add(Me.lblExternalReference)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.txtEmailAddress)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtFax)
        Me.tabDescription.Controls.Add(Me.txtPhone)
        Me.tabDescription.Controls.Add(Me.txtCountry)
        Me.tabDescription.Controls.Add(Me.lblCountry)
        Me.tabDescription.Controls.Add(Me.txtZipCode)
        Me.tabDescription.Controls.Add(Me.txtState)
        Me.tabDescription.Controls.Add(Me.txtCity)
        Me.tabDescription.Controls.Add(Me.lblCityStateZip)
        Me.tabDescription.Controls.Add(Me.txtAddress2)
        Me.tabDescription.Controls.Add(Me.txtAddress1)
        Me.tabDescription.Controls.Add(Me.lblAddress)
        Me.tabDescription.Controls.Add(Me.txtTitle)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtContact)
        Me.tabDescription.Controls.Add(Me.Label19)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(672, 385)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Contact"
        '
        'lcbFaxLabel
        '
        Me.lcbFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbFaxLabel.DataSource = Nothing
        Me.lcbFaxLabel.DisplayMember = "Description"
        Me.lcbFaxLabel.DroppedDown = False
        Me.lcbFaxLabel.LabelText = ""
        Me.lcbFaxLabel.Location = New System.Drawing.Point(5, 221)
        Me.lcbFaxLabel.Name = "lcbFaxLabel"
        Me.lcbFaxLabel.SelectedIndex = -1
        Me.lcbFaxLabel.SelectedItem = Nothing
        Me.lcbFaxLabel.SelectedValue = -9999
        Me.lcbFaxLabel.Size = New System.Drawing.Size(133, 20)
        Me.lcbFaxLabel.TabIndex = 117
        Me.lcbFaxLabel.TabStop = False
        Me.lcbFaxLabel.ValueMember = "ID"
        '
        'lcbPhoneLabel
        '
        Me.lcbPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbPhoneLabel.DataSource = Nothing
        Me.lcbPhoneLabel.DisplayMember = "Description"
        Me.lcbPhoneLabel.DroppedDown = False
        Me.lcbPhoneLabel.LabelText = ""
        Me.lcbPhoneLabel.Location = New System.Drawing.Point(5, 196)
        Me.lcbPhoneLabel.Name = "lcbPhoneLabel"
        Me.lcbPhoneLabel.SelectedIndex = -1
        Me.lcbPhoneLabel.SelectedItem = Nothing
        Me.lcbPhoneLabel.SelectedValue = -9999
        Me.lcbPhoneLabel.Size = New System.Drawing.Size(133, 20)
        Me.lcbPhoneLabel.TabIndex = 116
        Me.lcbPhoneLabel.TabStop = False
        Me.lcbPhoneLabel.ValueMember = "ID"
        '
        'btnEmailSearch
        '
        Me.btnEmailSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmailSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnEmailSearch.Image = CType(resources.GetObject("btnEmailSearch.Image"), System.Drawing.Image)
        Me.btnEmailSearch.Location = New System.Drawing.Point(460, 244)
        Me.btnEmailSearch.Name = "btnEmailSearch"
        Me.btnEmailSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnEmailSearch.TabIndex = 14
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(144, 292)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(520, 70)
        Me.txtNotes.TabIndex = 16
        Me.txtNotes.Tag = "Notes"
        '
        'chkDefaultContact
        '
        Me.chkDefaultContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDefaultContact.AutoEllipsis = True
        Me.chkDefaultContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDefaultContact.Location = New System.Drawing.Point(4, 362)
        Me.chkDefaultContact.Name = "chkDefaultContact"
        Me.chkDefaultContact.Size = New System.Drawing.Size(156, 24)
        Me.chkDefaultContact.TabIndex = 17
        Me.chkDefaultContact.Text = "Set As Default:"
        '
        'chkInternational
        '
        Me.chkInternational.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInternational.AutoEllipsis = True
        Me.chkInternational.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternational.Location = New System.Drawing.Point(492, 112)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(172, 24)
        Me.chkInternational.TabIndex = 6
        Me.chkInternational.Text = "International:"
        '
        'chkUseGroupAddress
        '
        Me.chkUseGroupAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUseGroupAddress.AutoEllipsis = True
        Me.chkUseGroupAddress.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseGroupAddress.Location = New System.Drawing.Point(492, 88)
        Me.chkUseGroupAddress.Name = "chkUseGroupAddress"
        Me.chkUseGroupAddress.Size = New System.Drawing.Size(172, 24)
        Me.chkUseGroupAddress.TabIndex = 4
        Me.chkUseGroupAddress.Text = "Use Group Address:"
        '
        'txtGroup
        '
        Me.txtGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGroup.Location = New System.Drawing.Point(144, 60)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(312, 20)
        Me.txtGroup.TabIndex = 2
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.Location = New System.Drawing.Point(4, 60)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(136, 20)
        Me.lblGroup.TabIndex = 115
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExternalReference.Location = New System.Drawing.Point(144, 268)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.Size = New System.Drawing.Size(312, 20)
        Me.txtExternalReference.TabIndex = 15
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.Location = New System.Drawing.Point(4, 268)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(136, 20)
        Me.lblExternalReference.TabIndex = 111
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(4, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 20)
        Me.Label3.TabIndex = 109
        Me.Label3.Text = "Notes:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(144, 244)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(312, 20)
        Me.txtEmailAddress.TabIndex = 13
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(4, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Email Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.Location = New System.Drawing.Point(144, 220)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(184, 20)
        Me.txtFax.TabIndex = 12
        Me.txtFax.Tag = "Fax"
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(144, 196)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(184, 20)
        Me.txtPhone.TabIndex = 11
        Me.txtPhone.Tag = "Phone"
        '
        'txtCountry
        '
        Me.txtCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountry.Location = New System.Drawing.Point(144, 168)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(312, 20)
        Me.txtCountry.TabIndex = 10
        Me.txtCountry.Tag = "Country"
        '
        'lblCountry
        '
        Me.lblCountry.AutoEllipsis = True
        Me.lblCountry.Location = New System.Drawing.Point(4, 168)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(136, 20)
        Me.lblCountry.TabIndex = 105
        Me.lblCountry.Text = "Country:"
        Me.lblCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.Location = New System.Drawing.Point(360, 144)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(96, 20)
        Me.txtZipCode.TabIndex = 9
        Me.txtZipCode.Tag = "ZipCode"
        '
        'txtState
        '
        Me.txtState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtState.Location = New System.Drawing.Point(304, 144)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(48, 20)
        Me.txtState.TabIndex = 8
        Me.txtState.Tag = "State"
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.Location = New System.Drawing.Point(144, 144)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(152, 20)
        Me.txtCity.TabIndex = 7
        Me.txtCity.Tag = "City"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.AutoEllipsis = True
        Me.lblCityStateZip.Location = New System.Drawing.Point(4, 144)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.Size(136, 20)
        Me.lblCityStateZip.TabIndex = 104
        Me.lblCityStateZip.Text = "City ST Zip:"
        Me.lblCityStateZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress2.Location = New System.Drawing.Point(144, 116)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(312, 20)
        Me.txtAddress2.TabIndex = 5
        Me.txtAddress2.Tag = "Address2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress1.Location = New System.Drawing.Point(144, 92)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(312, 20)
        Me.txtAddress1.TabIndex = 3
        Me.txtAddress1.Tag = "Address1"
        '
        'lblAddress
        '
        Me.lblAddress.AutoEllipsis = True
        Me.lblAddress.Location = New System.Drawing.Point(4, 92)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(136, 20)
        Me.lblAddress.TabIndex = 103
        Me.lblAddress.Text = "Address:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(144, 32)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(184, 20)
        Me.txtTitle.TabIndex = 1
        Me.txtTitle.Tag = "Title"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(4, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Title:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContact
        '
        Me.txtContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContact.Location = New System.Drawing.Point(144, 8)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(184, 20)
        Me.txtContact.TabIndex = 0
        Me.txtContact.Tag = "Contact"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.Location = New System.Drawing.Point(4, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Contact:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmContactEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(688, 454)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Making_Reservations/Defining_a_Group.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(696, 488)
        Me.Name = "frmContactEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Contact"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
