<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculationAssign
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCalculation As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboAssignTo As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlGroup As System.Windows.Forms.Panel
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents pnlCategory As System.Windows.Forms.Panel
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents pikCalculations As TELLERA.Common.Controls.Picker
    Friend WithEvents lblStartsWith As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboCalculation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboAssignTo = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.pnlGroup = New System.Windows.Forms.Panel
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label
        Me.lblStartsWith = New TELLERA.Common.Controls.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.pnlBuilding = New System.Windows.Forms.Panel
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.pnlCategory = New System.Windows.Forms.Panel
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.pikCalculations = New TELLERA.Common.Controls.Picker
        Me.pnlGroup.SuspendLayout()
        Me.pnlBuilding.SuspendLayout()
        Me.pnlCategory.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Calculation:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCalculation
        '
        Me.cboCalculation.DisplayMember = "Description"
        Me.cboCalculation.InitialValueIsNothing = True
        Me.cboCalculation.Location = New System.Drawing.Point(116, 8)
        Me.cboCalculation.Name = "cboCalculation"
        Me.cboCalculation.PreventDropDown = False
        Me.cboCalculation.SelectNothingFlag = True
        Me.cboCalculation.Size = New System.Drawing.Size(180, 21)
        Me.cboCalculation.TabIndex = 0
        Me.cboCalculation.ValueMember = "ID"
        '
        'cboAssignTo
        '
        Me.cboAssignTo.DisplayMember = "Description"
        Me.cboAssignTo.InitialValueIsNothing = True
        Me.cboAssignTo.Location = New System.Drawing.Point(116, 36)
        Me.cboAssignTo.Name = "cboAssignTo"
        Me.cboAssignTo.PreventDropDown = False
        Me.cboAssignTo.SelectNothingFlag = True
        Me.cboAssignTo.Size = New System.Drawing.Size(180, 21)
        Me.cboAssignTo.TabIndex = 1
        Me.cboAssignTo.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Assign To:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(556, 340)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(8, 332)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(624, 2)
        Me.Label3.TabIndex = 5
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlGroup
        '
        Me.pnlGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroup.Controls.Add(Me.cboGroupType)
        Me.pnlGroup.Controls.Add(Me.lblGroupType)
        Me.pnlGroup.Controls.Add(Me.lblStartsWith)
        Me.pnlGroup.Controls.Add(Me.txtGroup)
        Me.pnlGroup.Controls.Add(Me.btnDisplay)
        Me.pnlGroup.Location = New System.Drawing.Point(12, 60)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(612, 28)
        Me.pnlGroup.TabIndex = 2
        Me.pnlGroup.Visible = False
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.InitialValueIsNothing = False
        Me.cboGroupType.Location = New System.Drawing.Point(104, 4)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(180, 21)
        Me.cboGroupType.TabIndex = 0
        Me.cboGroupType.ValueMember = "ID"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.Location = New System.Drawing.Point(0, 4)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(100, 20)
        Me.lblGroupType.TabIndex = 4
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartsWith
        '
        Me.lblStartsWith.AutoEllipsis = True
        Me.lblStartsWith.Location = New System.Drawing.Point(292, 4)
        Me.lblStartsWith.Name = "lblStartsWith"
        Me.lblStartsWith.Size = New System.Drawing.Size(68, 23)
        Me.lblStartsWith.TabIndex = 3
        Me.lblStartsWith.Text = "Starts With:"
        Me.lblStartsWith.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(364, 4)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(116, 20)
        Me.txtGroup.TabIndex = 1
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(484, 4)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(53, 21)
        Me.btnDisplay.TabIndex = 2
        Me.btnDisplay.Text = "&Display"
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.cboBuilding)
        Me.pnlBuilding.Controls.Add(Me.lblBuilding)
        Me.pnlBuilding.Location = New System.Drawing.Point(12, 60)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(288, 28)
        Me.pnlBuilding.TabIndex = 2
        Me.pnlBuilding.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = True
        Me.cboBuilding.Location = New System.Drawing.Point(104, 4)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = True
        Me.cboBuilding.Size = New System.Drawing.Size(180, 21)
        Me.cboBuilding.TabIndex = 5
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.Location = New System.Drawing.Point(0, 4)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
        Me.lblBuilding.TabIndex = 4
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCategory
        '
        Me.pnlCategory.Controls.Add(Me.cboCategory)
        Me.pnlCategory.Controls.Add(Me.Label4)
        Me.pnlCategory.Location = New System.Drawing.Point(12, 60)
        Me.pnlCategory.Name = "pnlCategory"
        Me.pnlCategory.Size = New System.Drawing.Size(288, 28)
        Me.pnlCategory.TabIndex = 2
        Me.pnlCategory.Visible = False
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = True
        Me.cboCategory.Location = New System.Drawing.Point(104, 4)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = True
        Me.cboCategory.Size = New System.Drawing.Size(180, 21)
        Me.cboCategory.TabIndex = 5
        Me.cboCategory.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(0, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Category:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = True
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikCalculations.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterSelected = "Selected = 1"
        Me.pikCalculations.ItemParentType = Common.Controls.Picker.ParentType.None
        Me.pikCalculations.Items = Nothing
        Me.pikCalculations.Location = New System.Drawing.Point(8, 95)
        Me.pikCalculations.LockSelection = False
        Me.pikCalculations.Name = "pikCalculations"
        Me.pikCalculations.PreSelectedHeaderText = Nothing
        Me.pikCalculations.PreSelectedItemsSelectable = False
        Me.pikCalculations.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(623, 234)
        Me.pikCalculations.TabIndex = 3
        '
        'frmCalculationAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(640, 370)
        Me.Controls.Add(Me.pikCalculations)
        Me.Controls.Add(Me.pnlGroup)
        Me.Controls.Add(Me.pnlCategory)
        Me.Controls.Add(Me.pnlBuilding)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cboAssignTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCalculation)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(648, 404)
        Me.Name = "frmCalculationAssign"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Assign Calculations"
        Me.pnlGroup.ResumeLayout(False)
        Me.pnlGroup.PerformLayout()
        Me.pnlBuilding.ResumeLayout(False)
        Me.pnlCategory.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
