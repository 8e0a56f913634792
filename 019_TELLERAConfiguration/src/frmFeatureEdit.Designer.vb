Imports TELLERA.Common.BaseObjects

Partial Class frmFeatureEdit
    Inherits EditForm

#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage

    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents chkAcademicPreference As Common.Controls.CheckBox
    Friend WithEvents chkTiedToResource As Common.Controls.CheckBox
    Friend WithEvents chkAvailableOnWeb As Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkTiedToResource = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAcademicPreference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(378, 166)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(311, 182)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(228, 182)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 182)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(156, 182)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkTiedToResource)
        Me.tabDescription.Controls.Add(Me.chkAcademicPreference)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(370, 140)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Feature"
        '
        'chkTiedToResource
        '
        Me.chkTiedToResource.AutoEllipsis = True
        Me.chkTiedToResource.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTiedToResource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTiedToResource.Location = New System.Drawing.Point(9, 34)
        Me.chkTiedToResource.Name = "chkTiedToResource"
        Me.chkTiedToResource.Size = New System.Drawing.Size(136, 24)
        Me.chkTiedToResource.TabIndex = 1
        Me.chkTiedToResource.Text = "Tied To Resource:"
        '
        'chkAcademicPreference
        '
        Me.chkAcademicPreference.AutoEllipsis = True
        Me.chkAcademicPreference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAcademicPreference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcademicPreference.Location = New System.Drawing.Point(9, 60)
        Me.chkAcademicPreference.Name = "chkAcademicPreference"
        Me.chkAcademicPreference.Size = New System.Drawing.Size(136, 24)
        Me.chkAcademicPreference.TabIndex = 2
        Me.chkAcademicPreference.Text = "Academic Preference:"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkAvailableOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 90)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(364, 47)
        Me.gbVirtual.TabIndex = 2
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkAvailableOnWeb
        '
        Me.chkAvailableOnWeb.AutoEllipsis = True
        Me.chkAvailableOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAvailableOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAvailableOnWeb.Location = New System.Drawing.Point(6, 19)
        Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
        Me.chkAvailableOnWeb.Size = New System.Drawing.Size(170, 24)
        Me.chkAvailableOnWeb.TabIndex = 0
        Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Feature:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(129, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(227, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmFeatureEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(394, 209)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmFeatureEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Feature"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
