Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Partial Class frmReprintInvoices
    Inherits frmVoidInvoice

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblInvoices = New TELLERA.Common.Controls.Label()
        Me.cboInvoices = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkRepeatHeader = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowTransactions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlInvoices.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboDepartment
        '
        Me.cboDepartment.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.TabIndex = 2
        '
        'calStartDate
        '
        Me.calStartDate.TabIndex = 3
        '
        'calEndDate
        '
        Me.calEndDate.TabIndex = 4
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Location = New System.Drawing.Point(354, 208)
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Location = New System.Drawing.Point(354, 176)
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Location = New System.Drawing.Point(354, 144)
        '
        'btnAddAll
        '
        Me.btnAddAll.Location = New System.Drawing.Point(354, 112)
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.TabIndex = 2
        '
        'pnlInvoices
        '
        Me.pnlInvoices.TabIndex = 0
        '
        'pnlControls
        '
        Me.pnlControls.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblInvoices)
        Me.Panel2.Controls.Add(Me.cboInvoices)
        Me.Panel2.Controls.Add(Me.cboFormat)
        Me.Panel2.Controls.Add(Me.chkShowTransactions)
        Me.Panel2.Controls.Add(Me.chkRepeatHeader)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Controls.SetChildIndex(Me.Label3, 0)
        Me.Panel2.Controls.SetChildIndex(Me.chkRepeatHeader, 0)
        Me.Panel2.Controls.SetChildIndex(Me.chkShowTransactions, 0)
        Me.Panel2.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.Panel2.Controls.SetChildIndex(Me.cboInvoices, 0)
        Me.Panel2.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Panel2.Controls.SetChildIndex(Me.lblInvoices, 0)
        Me.Panel2.Controls.SetChildIndex(Me.cboDepartment, 0)
        Me.Panel2.Controls.SetChildIndex(Me.Label2, 0)
        Me.Panel2.Controls.SetChildIndex(Me.txtInvoiceNo, 0)
        Me.Panel2.Controls.SetChildIndex(Me.Label1, 0)
        Me.Panel2.Controls.SetChildIndex(Me.calStartDate, 0)
        Me.Panel2.Controls.SetChildIndex(Me.Label4, 0)
        Me.Panel2.Controls.SetChildIndex(Me.calEndDate, 0)
        Me.Panel2.Controls.SetChildIndex(Me.lblDepartment, 0)
        '
        'btnPreview
        '
        Me.btnPreview.TabIndex = 0
        Me.btnPreview.Visible = False
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblInvoices
        '
        Me.lblInvoices.AutoEllipsis = True
        Me.lblInvoices.HighlightBorder = False
        Me.lblInvoices.Location = New System.Drawing.Point(364, 9)
        Me.lblInvoices.Name = "lblInvoices"
        Me.lblInvoices.Size = New System.Drawing.Size(60, 23)
        Me.lblInvoices.TabIndex = 17
        Me.lblInvoices.Text = "Invoices:"
        Me.lblInvoices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboInvoices
        '
        Me.cboInvoices.DisplayMember = "Description"
        Me.cboInvoices.InitialValueIsNothing = False
        Me.cboInvoices.Items.AddRange(New Object() {"Non Voided", "Voided"})
        Me.cboInvoices.Location = New System.Drawing.Point(426, 11)
        Me.cboInvoices.Name = "cboInvoices"
        Me.cboInvoices.PreventDropDown = False
        Me.cboInvoices.SelectNothingFlag = False
        Me.cboInvoices.Size = New System.Drawing.Size(140, 21)
        Me.cboInvoices.TabIndex = 5
        Me.cboInvoices.Text = "Non Voided"
        Me.cboInvoices.ValueMember = "ID"
        '
        'chkRepeatHeader
        '
        Me.chkRepeatHeader.AutoEllipsis = True
        Me.chkRepeatHeader.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRepeatHeader.Checked = True
        Me.chkRepeatHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRepeatHeader.Location = New System.Drawing.Point(365, 61)
        Me.chkRepeatHeader.Name = "chkRepeatHeader"
        Me.chkRepeatHeader.Size = New System.Drawing.Size(201, 24)
        Me.chkRepeatHeader.TabIndex = 7
        Me.chkRepeatHeader.Tag = "RepeatHeader"
        Me.chkRepeatHeader.Text = "Print Header On Each Page:"
        '
        'chkShowTransactions
        '
        Me.chkShowTransactions.AutoEllipsis = True
        Me.chkShowTransactions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowTransactions.Location = New System.Drawing.Point(365, 85)
        Me.chkShowTransactions.Name = "chkShowTransactions"
        Me.chkShowTransactions.Size = New System.Drawing.Size(201, 24)
        Me.chkShowTransactions.TabIndex = 8
        Me.chkShowTransactions.Tag = "RepeatHeader"
        Me.chkShowTransactions.Text = "Print Transactions:"
        '
        'cboFormat
        '
        Me.cboFormat.DisplayMember = "Description"
        Me.cboFormat.FormattingEnabled = True
        Me.cboFormat.InitialValueIsNothing = False
        Me.cboFormat.Location = New System.Drawing.Point(426, 38)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.PreventDropDown = False
        Me.cboFormat.SelectNothingFlag = False
        Me.cboFormat.Size = New System.Drawing.Size(140, 21)
        Me.cboFormat.TabIndex = 6
        Me.cboFormat.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(364, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Format:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReprintInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(584, 358)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReprintInvoices"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reprint Invoices"
        Me.pnlInvoices.ResumeLayout(False)
        Me.pnlControls.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInvoices As Common.Controls.Label
    Friend WithEvents cboInvoices As Common.Controls.ComboBox
    Protected WithEvents chkShowTransactions As Common.Controls.CheckBox
    Friend WithEvents cboFormat As Common.Controls.ComboBox
    Friend WithEvents Label3 As Common.Controls.Label
    Protected WithEvents chkRepeatHeader As Common.Controls.CheckBox

End Class
