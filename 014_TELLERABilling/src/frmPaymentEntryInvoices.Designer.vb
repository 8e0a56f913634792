<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentEntryInvoices
    Inherits TELLERA.Common.BaseObjects.GenericForm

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

    Friend WithEvents btnSelect As Common.Controls.Button
    Friend WithEvents dgvInvoices As Common.Controls.DataGridView
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents calInvoiceDate As Common.Controls.CalendarDropDown
    Friend WithEvents btnClose As Common.Controls.Button
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As Common.Controls.SearchButton
    Friend WithEvents lblGroup As Common.Controls.Label
    Friend WithEvents cboGroup As Common.Controls.ComboBox
    Friend WithEvents Label2 As Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentEntryInvoices))
        Me.btnSelect = New Common.Controls.Button()
        Me.btnClose = New Common.Controls.Button()
        Me.dgvInvoices = New Common.Controls.DataGridView()
        Me.Label1 = New Common.Controls.Label()
        Me.calInvoiceDate = New Common.Controls.CalendarDropDown()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New Common.Controls.SearchButton(Me.components)
        Me.lblGroup = New Common.Controls.Label()
        Me.cboGroup = New Common.Controls.ComboBox(Me.components)
        Me.Label2 = New Common.Controls.Label()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnSelect.Location = New System.Drawing.Point(440, 68)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "&Select"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnClose.Location = New System.Drawing.Point(440, 304)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'dgvInvoices
        '
        Me.dgvInvoices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvInvoices.ColorColumnWidth = 0.0!
        Me.dgvInvoices.ColumnsVisible = 5
        Me.dgvInvoices.DataSource = Nothing
        Me.dgvInvoices.DateColumns.Add(1)
        Me.dgvInvoices.DateFormat = Nothing
        Me.dgvInvoices.DecimalPlaces = 2
        Me.dgvInvoices.GroupBrowse = False
        Me.dgvInvoices.Location = New System.Drawing.Point(8, 68)
        Me.dgvInvoices.MoneyColumns.Add(3)
        Me.dgvInvoices.MoneyColumns.Add(4)
        Me.dgvInvoices.MultiSelect = False
        Me.dgvInvoices.Name = "dgvInvoices"
        Me.dgvInvoices.Navigator = False
        Me.dgvInvoices.NavigatorNode = Nothing
        Me.dgvInvoices.Size = New System.Drawing.Size(424, 260)
        Me.dgvInvoices.TabIndex = 4
        Me.dgvInvoices.TimeFormat = Nothing
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Invoice Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calInvoiceDate
        '
        Me.calInvoiceDate.BackColor = System.Drawing.SystemColors.Control
        Me.calInvoiceDate.BuildingID = 0
        Me.calInvoiceDate.DateFormat = Nothing
        Me.calInvoiceDate.DateSelected = New Date(CType(0, Long))
        Me.calInvoiceDate.Location = New System.Drawing.Point(120, 36)
        Me.calInvoiceDate.Name = "calInvoiceDate"
        Me.calInvoiceDate.Size = New System.Drawing.Size(108, 20)
        Me.calInvoiceDate.TabIndex = 3
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(120, 8)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(204, 20)
        Me.txtGroup.TabIndex = 1
        Me.txtGroup.TabStop = False
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(328, 8)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 2
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(8, 8)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 47
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = True
        Me.cboGroup.Location = New System.Drawing.Point(120, 8)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = True
        Me.cboGroup.Size = New System.Drawing.Size(204, 21)
        Me.cboGroup.TabIndex = 0
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(508, 2)
        Me.Label2.TabIndex = 63
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPaymentEntryInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(520, 334)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtGroup)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.btnGroupSearch)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.calInvoiceDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvInvoices)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(528, 368)
        Me.Name = "frmPaymentEntryInvoices"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Invoices"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
