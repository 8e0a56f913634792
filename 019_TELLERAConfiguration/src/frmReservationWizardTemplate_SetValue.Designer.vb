<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationWizardTemplate_SetValue
    Inherits TELLERA.Common.BaseObjects.OKCancelForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizardTemplate_SetValue))
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.gbLegend = New System.Windows.Forms.GroupBox()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.pnlNumber = New System.Windows.Forms.Panel()
        Me.numValue = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlComboBox = New System.Windows.Forms.Panel()
        Me.cboValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.timValue = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblField = New TELLERA.Common.Controls.Label()
        Me.pnlBuildingComboBox = New System.Windows.Forms.Panel()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.pnlText.SuspendLayout()
        Me.gbLegend.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        Me.pnlComboBox.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlBuildingComboBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.TabIndex = 1
        '
        'pnlText
        '
        Me.pnlText.Controls.Add(Me.gbLegend)
        Me.pnlText.Controls.Add(Me.txtValue)
        Me.pnlText.Location = New System.Drawing.Point(12, 35)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(406, 182)
        Me.pnlText.TabIndex = 0
        Me.pnlText.Visible = False
        '
        'gbLegend
        '
        Me.gbLegend.Controls.Add(Me.lblLegend)
        Me.gbLegend.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbLegend.Location = New System.Drawing.Point(3, 30)
        Me.gbLegend.Name = "gbLegend"
        Me.gbLegend.Size = New System.Drawing.Size(176, 51)
        Me.gbLegend.TabIndex = 3
        Me.gbLegend.TabStop = False
        Me.gbLegend.Text = "Legend"
        '
        'lblLegend
        '
        Me.lblLegend.AutoEllipsis = True
        Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLegend.HighlightBorder = False
        Me.lblLegend.Location = New System.Drawing.Point(3, 16)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(170, 32)
        Me.lblLegend.TabIndex = 1
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(3, 3)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(391, 20)
        Me.txtValue.TabIndex = 0
        '
        'pnlNumber
        '
        Me.pnlNumber.Controls.Add(Me.numValue)
        Me.pnlNumber.Location = New System.Drawing.Point(12, 35)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.Size = New System.Drawing.Size(406, 182)
        Me.pnlNumber.TabIndex = 0
        Me.pnlNumber.Visible = False
        '
        'numValue
        '
        Me.numValue.DecimalPlaces = 0
        Me.numValue.DefaultValue = 0.0R
        Me.numValue.Location = New System.Drawing.Point(3, 3)
        Me.numValue.MaximumValue = 999999.0R
        Me.numValue.MinimumValue = 0.0R
        Me.numValue.Name = "numValue"
        Me.numValue.Nullable = False
        Me.numValue.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numValue.Size = New System.Drawing.Size(100, 20)
        Me.numValue.TabIndex = 0
        Me.numValue.Text = "0"
        Me.numValue.Value = 0.0R
        '
        'pnlComboBox
        '
        Me.pnlComboBox.Controls.Add(Me.cboValue)
        Me.pnlComboBox.Location = New System.Drawing.Point(12, 35)
        Me.pnlComboBox.Name = "pnlComboBox"
        Me.pnlComboBox.Size = New System.Drawing.Size(406, 182)
        Me.pnlComboBox.TabIndex = 0
        Me.pnlComboBox.Visible = False
        '
        'cboValue
        '
        Me.cboValue.DisplayMember = "Description"
        Me.cboValue.FormattingEnabled = True
        Me.cboValue.InitialValueIsNothing = False
        Me.cboValue.Location = New System.Drawing.Point(3, 3)
        Me.cboValue.Name = "cboValue"
        Me.cboValue.PreventDropDown = False
        Me.cboValue.SelectNothingFlag = False
        Me.cboValue.Size = New System.Drawing.Size(260, 21)
        Me.cboValue.TabIndex = 0
        Me.cboValue.ValueMember = "ID"
        '
        'pnlTime
        '
        Me.pnlTime.Controls.Add(Me.timValue)
        Me.pnlTime.Location = New System.Drawing.Point(12, 35)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(406, 182)
        Me.pnlTime.TabIndex = 0
        Me.pnlTime.Visible = False
        '
        'timValue
        '
        Me.timValue.BackColor = System.Drawing.SystemColors.Control
        Me.timValue.DefaultTime = New Date(CType(0, Long))
        Me.timValue.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timValue.Location = New System.Drawing.Point(3, 3)
        Me.timValue.LockTimeSelection = False
        Me.timValue.Name = "timValue"
        Me.timValue.Size = New System.Drawing.Size(106, 20)
        Me.timValue.TabIndex = 0
        Me.timValue.TimeFormat = "h:mm tt"
        Me.timValue.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timValue.TimeSelected = New Date(CType(0, Long))
        '
        'lblField
        '
        Me.lblField.AutoEllipsis = True
        Me.lblField.HighlightBorder = False
        Me.lblField.Location = New System.Drawing.Point(12, 9)
        Me.lblField.Name = "lblField"
        Me.lblField.Size = New System.Drawing.Size(303, 23)
        Me.lblField.TabIndex = 0
        Me.lblField.Text = "Field"
        Me.lblField.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBuildingComboBox
        '
        Me.pnlBuildingComboBox.Controls.Add(Me.cboBuilding)
        Me.pnlBuildingComboBox.Location = New System.Drawing.Point(12, 35)
        Me.pnlBuildingComboBox.Name = "pnlBuildingComboBox"
        Me.pnlBuildingComboBox.Size = New System.Drawing.Size(406, 182)
        Me.pnlBuildingComboBox.TabIndex = 3
        Me.pnlBuildingComboBox.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Buildings
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(3, 3)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(215, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'frmReservationWizardTemplate_SetValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(430, 274)
        Me.Controls.Add(Me.pnlBuildingComboBox)
        Me.Controls.Add(Me.pnlComboBox)
        Me.Controls.Add(Me.pnlText)
        Me.Controls.Add(Me.pnlNumber)
        Me.Controls.Add(Me.lblField)
        Me.Controls.Add(Me.pnlTime)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReservationWizardTemplate_SetValue"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Set Default Value"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.pnlTime, 0)
        Me.Controls.SetChildIndex(Me.lblField, 0)
        Me.Controls.SetChildIndex(Me.pnlNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlText, 0)
        Me.Controls.SetChildIndex(Me.pnlComboBox, 0)
        Me.Controls.SetChildIndex(Me.pnlBuildingComboBox, 0)
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.gbLegend.ResumeLayout(False)
        Me.pnlNumber.ResumeLayout(False)
        Me.pnlNumber.PerformLayout()
        Me.pnlComboBox.ResumeLayout(False)
        Me.pnlTime.ResumeLayout(False)
        Me.pnlBuildingComboBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlText As Panel
    Friend WithEvents pnlNumber As Panel
    Friend WithEvents pnlComboBox As Panel
    Friend WithEvents pnlTime As Panel
    Friend WithEvents timValue As Common.Controls.TimeDropDown
    Friend WithEvents lblField As Common.Controls.Label
    Friend WithEvents txtValue As TextBox
    Friend WithEvents numValue As Common.Controls.NumericTextBox
    Friend WithEvents cboValue As Common.Controls.ComboBox
    Friend WithEvents gbLegend As GroupBox
    Friend WithEvents lblLegend As Common.Controls.Label
    Friend WithEvents pnlBuildingComboBox As Panel
    Friend WithEvents cboBuilding As Common.Controls.BuildingComboBox
End Class
