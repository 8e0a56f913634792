<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboCalendarStyle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCalendarStyle = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.clrHoliday = New System.Windows.Forms.ColorDialog()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(496, 285)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(429, 301)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(346, 301)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(416, 207)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 301)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(274, 301)
        '
        'HelpNamespace
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.cboCalendarStyle)
        Me.tabDescription.Controls.Add(Me.lblCalendarStyle)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.cboBuilding)
        Me.tabDescription.Controls.Add(Me.lblBuilding)
        Me.tabDescription.Controls.Add(Me.lblNotes)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.calDate)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(488, 259)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Special Date"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 196)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(418, 45)
        Me.gbVirtual.TabIndex = 5
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(3, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(170, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'cboCalendarStyle
        '
        Me.cboCalendarStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboCalendarStyle.DisplayMember = "Description"
        Me.cboCalendarStyle.InitialValueIsNothing = False
        Me.cboCalendarStyle.Location = New System.Drawing.Point(128, 169)
        Me.cboCalendarStyle.Name = "cboCalendarStyle"
        Me.cboCalendarStyle.PreventDropDown = False
        Me.cboCalendarStyle.SelectNothingFlag = False
        Me.cboCalendarStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboCalendarStyle.TabIndex = 4
        Me.cboCalendarStyle.Tag = "CalendarStyleID"
        Me.cboCalendarStyle.ValueMember = "ID"
        '
        'lblCalendarStyle
        '
        Me.lblCalendarStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCalendarStyle.AutoEllipsis = True
        Me.lblCalendarStyle.HighlightBorder = False
        Me.lblCalendarStyle.Location = New System.Drawing.Point(8, 169)
        Me.lblCalendarStyle.Name = "lblCalendarStyle"
        Me.lblCalendarStyle.Size = New System.Drawing.Size(120, 20)
        Me.lblCalendarStyle.TabIndex = 9
        Me.lblCalendarStyle.Text = "Calendar Style:"
        Me.lblCalendarStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(128, 36)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(218, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Tag = "Description"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(128, 92)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(218, 71)
        Me.txtNotes.TabIndex = 3
        Me.txtNotes.Tag = "Notes"
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(128, 64)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(184, 21)
        Me.cboBuilding.TabIndex = 2
        Me.cboBuilding.Tag = "BuildingID"
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(8, 64)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(120, 20)
        Me.lblBuilding.TabIndex = 7
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(8, 92)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(120, 20)
        Me.lblNotes.TabIndex = 5
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(128, 8)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(116, 20)
        Me.calDate.TabIndex = 0
        Me.calDate.Tag = "Date"
        '
        'frmHolidayEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(512, 327)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(528, 365)
        Me.Name = "frmHolidayEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Special Date"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents clrHoliday As System.Windows.Forms.ColorDialog
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents cboCalendarStyle As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCalendarStyle As TELLERA.Common.Controls.Label
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox

#End Region


End Class
