<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmReportSetupProductionAreaReport
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlShowItemSpecialInstructions As System.Windows.Forms.Panel
    Friend WithEvents chkShowItemSpecialInstructions As Common.Controls.CheckBox
    Friend WithEvents pnlShowItemNotes As Panel
    Friend WithEvents chkShowItemNotes As Common.Controls.CheckBox
    Friend WithEvents btnView As Common.Controls.Button
    Friend WithEvents pnlShowUDFs As Panel
    Friend WithEvents chkShowUDFs As Common.Controls.CheckBox
    Friend WithEvents pnlShowItemSelections As Panel
    Friend WithEvents cboProductionArea As Common.Controls.ComboBox
    Friend WithEvents Label3 As Common.Controls.Label
    Friend WithEvents cboCategory As Common.Controls.ComboBox
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents chkShowItemSelections As Common.Controls.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlShowItemNotes = New System.Windows.Forms.Panel()
        Me.chkShowItemNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowItemSpecialInstructions = New System.Windows.Forms.Panel()
        Me.chkShowItemSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.pnlShowUDFs = New System.Windows.Forms.Panel()
        Me.chkShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowItemSelections = New System.Windows.Forms.Panel()
        Me.chkShowItemSelections = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboProductionArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.pnlShowItemNotes.SuspendLayout()
        Me.pnlShowItemSpecialInstructions.SuspendLayout()
        Me.pnlShowUDFs.SuspendLayout()
        Me.pnlShowItemSelections.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(496, 386)
        Me.btnPrint.TabIndex = 4
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(580, 386)
        Me.btnPrintPreview.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 386)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(656, 350)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.cboProductionArea)
        Me.tabDateRange.Controls.Add(Me.Label3)
        Me.tabDateRange.Controls.Add(Me.cboCategory)
        Me.tabDateRange.Controls.Add(Me.Label2)
        Me.tabDateRange.Size = New System.Drawing.Size(648, 324)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboCategory, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label3, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboProductionArea, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.pnlShowUDFs)
        Me.tabOptions.Controls.Add(Me.pnlShowItemSelections)
        Me.tabOptions.Controls.Add(Me.pnlShowItemSpecialInstructions)
        Me.tabOptions.Controls.Add(Me.pnlShowItemNotes)
        Me.tabOptions.Size = New System.Drawing.Size(648, 324)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 149)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(374, 386)
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 177)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.TabIndex = 7
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 177)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(464, 386)
        Me.txtCopiesToPrint.TabIndex = 3
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 149)
        Me.cboFormat.TabIndex = 6
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(648, 324)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(648, 324)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(648, 324)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(648, 324)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(648, 324)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(648, 324)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(540, 240)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(540, 264)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(540, 264)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(540, 264)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(540, 264)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(540, 264)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 240)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'pnlShowItemNotes
        '
        Me.pnlShowItemNotes.Controls.Add(Me.chkShowItemNotes)
        Me.pnlShowItemNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemNotes.Location = New System.Drawing.Point(0, 0)
        Me.pnlShowItemNotes.Name = "pnlShowItemNotes"
        Me.pnlShowItemNotes.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemNotes.TabIndex = 15
        Me.pnlShowItemNotes.Visible = False
        '
        'chkShowItemNotes
        '
        Me.chkShowItemNotes.AutoEllipsis = True
        Me.chkShowItemNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemNotes.Checked = True
        Me.chkShowItemNotes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemNotes.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemNotes.Name = "chkShowItemNotes"
        Me.chkShowItemNotes.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemNotes.TabIndex = 0
        Me.chkShowItemNotes.Tag = "ShowItemNotes"
        Me.chkShowItemNotes.Text = "Show Item Notes:"
        '
        'pnlShowItemSpecialInstructions
        '
        Me.pnlShowItemSpecialInstructions.Controls.Add(Me.chkShowItemSpecialInstructions)
        Me.pnlShowItemSpecialInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemSpecialInstructions.Location = New System.Drawing.Point(0, 24)
        Me.pnlShowItemSpecialInstructions.Name = "pnlShowItemSpecialInstructions"
        Me.pnlShowItemSpecialInstructions.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemSpecialInstructions.TabIndex = 16
        Me.pnlShowItemSpecialInstructions.Visible = False
        '
        'chkShowItemSpecialInstructions
        '
        Me.chkShowItemSpecialInstructions.AutoEllipsis = True
        Me.chkShowItemSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSpecialInstructions.Checked = True
        Me.chkShowItemSpecialInstructions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemSpecialInstructions.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemSpecialInstructions.Name = "chkShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSpecialInstructions.TabIndex = 0
        Me.chkShowItemSpecialInstructions.Tag = "ShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Text = "Show Item Special Instructions:"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(285, 384)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 2
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = True
        Me.btnView.Visible = False
        '
        'pnlShowUDFs
        '
        Me.pnlShowUDFs.Controls.Add(Me.chkShowUDFs)
        Me.pnlShowUDFs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowUDFs.Location = New System.Drawing.Point(0, 72)
        Me.pnlShowUDFs.Name = "pnlShowUDFs"
        Me.pnlShowUDFs.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowUDFs.TabIndex = 19
        Me.pnlShowUDFs.Visible = False
        '
        'chkShowUDFs
        '
        Me.chkShowUDFs.AutoEllipsis = True
        Me.chkShowUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUDFs.Location = New System.Drawing.Point(8, 0)
        Me.chkShowUDFs.Name = "chkShowUDFs"
        Me.chkShowUDFs.Size = New System.Drawing.Size(332, 24)
        Me.chkShowUDFs.TabIndex = 0
        Me.chkShowUDFs.Tag = "ShowUDFs"
        Me.chkShowUDFs.Text = "Show User Defined Fields:"
        '
        'pnlShowItemSelections
        '
        Me.pnlShowItemSelections.Controls.Add(Me.chkShowItemSelections)
        Me.pnlShowItemSelections.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemSelections.Location = New System.Drawing.Point(0, 48)
        Me.pnlShowItemSelections.Name = "pnlShowItemSelections"
        Me.pnlShowItemSelections.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemSelections.TabIndex = 22
        Me.pnlShowItemSelections.Visible = False
        '
        'chkShowItemSelections
        '
        Me.chkShowItemSelections.AutoEllipsis = True
        Me.chkShowItemSelections.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSelections.Checked = True
        Me.chkShowItemSelections.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemSelections.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemSelections.Name = "chkShowItemSelections"
        Me.chkShowItemSelections.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSelections.TabIndex = 0
        Me.chkShowItemSelections.Tag = "ShowItemSelections"
        Me.chkShowItemSelections.Text = "Show Item Selections:"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Category:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(116, 86)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(220, 21)
        Me.cboCategory.TabIndex = 4
        Me.cboCategory.Tag = "CategoryID"
        Me.cboCategory.ValueMember = "ID"
        '
        'cboProductionArea
        '
        Me.cboProductionArea.DisplayMember = "Description"
        Me.cboProductionArea.FormattingEnabled = True
        Me.cboProductionArea.InitialValueIsNothing = False
        Me.cboProductionArea.Location = New System.Drawing.Point(116, 113)
        Me.cboProductionArea.Name = "cboProductionArea"
        Me.cboProductionArea.PreventDropDown = False
        Me.cboProductionArea.SelectNothingFlag = False
        Me.cboProductionArea.Size = New System.Drawing.Size(220, 21)
        Me.cboProductionArea.TabIndex = 5
        Me.cboProductionArea.Tag = "ProductionAreaID"
        Me.cboProductionArea.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Production Area:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReportSetupProductionAreaReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(664, 410)
        Me.Controls.Add(Me.btnView)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(680, 448)
        Me.Name = "frmReportSetupProductionAreaReport"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.btnView, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.pnlShowItemNotes.ResumeLayout(False)
        Me.pnlShowItemSpecialInstructions.ResumeLayout(False)
        Me.pnlShowUDFs.ResumeLayout(False)
        Me.pnlShowItemSelections.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
