<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailReservation
    Inherits frmEmail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents prgInvoices As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSendingInvoices As TELLERA.Common.Controls.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.prgInvoices = New System.Windows.Forms.ProgressBar()
        Me.lblSendingInvoices = New TELLERA.Common.Controls.Label()
        Me.pnlMessage.SuspendLayout()
        Me.pnlHeaderFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(108, 24)
        Me.txtFrom.Size = New System.Drawing.Size(229, 20)
        Me.txtFrom.TabIndex = 0
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(108, 48)
        Me.txtTo.Size = New System.Drawing.Size(229, 20)
        Me.txtTo.Visible = False
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(108, 48)
        Me.txtCC.Size = New System.Drawing.Size(229, 20)
        Me.txtCC.TabIndex = 2
        '
        'txtBCC
        '
        Me.txtBCC.Location = New System.Drawing.Point(108, 72)
        Me.txtBCC.Size = New System.Drawing.Size(585, 20)
        Me.txtBCC.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 100)
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(538, 395)
        Me.btnSend.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(618, 395)
        Me.btnCancel.TabIndex = 10
        '
        'lblAttachment
        '
        Me.lblAttachment.Location = New System.Drawing.Point(108, 124)
        Me.lblAttachment.Size = New System.Drawing.Size(585, 36)
        Me.lblAttachment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 124)
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        '
        'txtBodyPlain
        '
        Me.txtBodyPlain.Size = New System.Drawing.Size(676, 151)
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(108, 100)
        Me.txtSubject.Multiline = False
        Me.txtSubject.Size = New System.Drawing.Size(585, 20)
        Me.txtSubject.TabIndex = 5
        '
        'pnlFrom
        '
        Me.pnlFrom.Location = New System.Drawing.Point(358, 24)
        Me.pnlFrom.Size = New System.Drawing.Size(339, 20)
        '
        'btnTo
        '
        Me.btnTo.Visible = False
        '
        'btnCC
        '
        Me.btnCC.Location = New System.Drawing.Point(8, 48)
        Me.btnCC.TabIndex = 1
        '
        'pnlMessage
        '
        Me.pnlMessage.Location = New System.Drawing.Point(8, 163)
        Me.pnlMessage.Size = New System.Drawing.Size(685, 229)
        '
        'btnBCC
        '
        Me.btnBCC.Location = New System.Drawing.Point(8, 72)
        Me.btnBCC.TabIndex = 3
        '
        'prgInvoices
        '
        Me.prgInvoices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgInvoices.Location = New System.Drawing.Point(167, 398)
        Me.prgInvoices.Name = "prgInvoices"
        Me.prgInvoices.Size = New System.Drawing.Size(275, 16)
        Me.prgInvoices.Step = 1
        Me.prgInvoices.TabIndex = 69
        Me.prgInvoices.Visible = False
        '
        'lblSendingInvoices
        '
        Me.lblSendingInvoices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSendingInvoices.AutoEllipsis = True
        Me.lblSendingInvoices.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblSendingInvoices.HighlighColor = System.Drawing.Color.Empty
        Me.lblSendingInvoices.HighlightBorder = False
        Me.lblSendingInvoices.Location = New System.Drawing.Point(8, 398)
        Me.lblSendingInvoices.Name = "lblSendingInvoices"
        Me.lblSendingInvoices.Size = New System.Drawing.Size(158, 16)
        Me.lblSendingInvoices.TabIndex = 70
        Me.lblSendingInvoices.Text = "Sending Invoices"
        Me.lblSendingInvoices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSendingInvoices.Visible = False
        '
        'frmEmailReservation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(701, 423)
        Me.Controls.Add(Me.lblSendingInvoices)
        Me.Controls.Add(Me.prgInvoices)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Email/Email.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmEmailReservation"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.pnlMessage, 0)
        Me.Controls.SetChildIndex(Me.prgInvoices, 0)
        Me.Controls.SetChildIndex(Me.lblSendingInvoices, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtFrom, 0)
        Me.Controls.SetChildIndex(Me.txtTo, 0)
        Me.Controls.SetChildIndex(Me.txtCC, 0)
        Me.Controls.SetChildIndex(Me.txtBCC, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.btnSend, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lblAttachment, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.txtSubject, 0)
        Me.Controls.SetChildIndex(Me.pnlFrom, 0)
        Me.Controls.SetChildIndex(Me.btnTo, 0)
        Me.Controls.SetChildIndex(Me.btnCC, 0)
        Me.Controls.SetChildIndex(Me.btnBCC, 0)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessage.PerformLayout()
        Me.pnlHeaderFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
