<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWordMergeDocumentPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordMergeDocumentPicker))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvDocuments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.chkAttachToReservation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnGenerate = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboAttachmentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.gbReservation = New System.Windows.Forms.GroupBox()
        CType(Me.dgvDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbReservation.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDocuments
        '
        Me.dgvDocuments.AllowUserToAddRows = False
        Me.dgvDocuments.AllowUserToDeleteRows = False
        Me.dgvDocuments.AllowUserToOrderColumns = True
        Me.dgvDocuments.AllowUserToResizeRows = False
        Me.dgvDocuments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDocuments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDocuments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDocuments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDocuments.CheckBoxes = False
        Me.dgvDocuments.ColorColumnWidth = 0!
        Me.dgvDocuments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDocuments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDocuments.ColumnsSaved = False
        Me.dgvDocuments.ColumnsVisible = 1
        Me.dgvDocuments.DateColumns = CType(resources.GetObject("dgvDocuments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.DateFormat = Nothing
        Me.dgvDocuments.DecimalColumns = CType(resources.GetObject("dgvDocuments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDocuments.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDocuments.FrozenColumns = CType(resources.GetObject("dgvDocuments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.GroupBrowse = False
        Me.dgvDocuments.HiddenColumns = CType(resources.GetObject("dgvDocuments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.IDColumn = -9999
        Me.dgvDocuments.IgnoreSpecialColumns = False
        Me.dgvDocuments.Location = New System.Drawing.Point(12, 12)
        Me.dgvDocuments.MoneyColumns = CType(resources.GetObject("dgvDocuments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.MultiSelect = False
        Me.dgvDocuments.Name = "dgvDocuments"
        Me.dgvDocuments.Navigator = False
        Me.dgvDocuments.NavigatorNode = Nothing
        Me.dgvDocuments.Notifications = False
        Me.dgvDocuments.PercentColumns = CType(resources.GetObject("dgvDocuments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.PickerName = Nothing
        Me.dgvDocuments.ReadOnly = True
        Me.dgvDocuments.RowHeadersVisible = False
        Me.dgvDocuments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDocuments.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvDocuments.RowTemplate.Height = 19
        Me.dgvDocuments.SaveColumns = True
        Me.dgvDocuments.SelectFirstRow = False
        Me.dgvDocuments.SelectFirstRowValue = -9999
        Me.dgvDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDocuments.Size = New System.Drawing.Size(316, 232)
        Me.dgvDocuments.StandardTab = True
        Me.dgvDocuments.SubduedColumns = CType(resources.GetObject("dgvDocuments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.TabIndex = 0
        Me.dgvDocuments.TimeColumns = CType(resources.GetObject("dgvDocuments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDocuments.TimeFormat = Nothing
        Me.dgvDocuments.WeekdayColumns = CType(resources.GetObject("dgvDocuments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'chkAttachToReservation
        '
        Me.chkAttachToReservation.AutoEllipsis = True
        Me.chkAttachToReservation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAttachToReservation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAttachToReservation.Location = New System.Drawing.Point(14, 19)
        Me.chkAttachToReservation.Name = "chkAttachToReservation"
        Me.chkAttachToReservation.Size = New System.Drawing.Size(147, 17)
        Me.chkAttachToReservation.TabIndex = 0
        Me.chkAttachToReservation.Text = "Attach To Reservation:"
        Me.chkAttachToReservation.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(12, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        Me.btnGenerate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerate.AutoEllipsis = True
        Me.btnGenerate.Location = New System.Drawing.Point(253, 327)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerate.TabIndex = 2
        Me.btnGenerate.Text = "&Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(15, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Attachment Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAttachmentType
        '
        Me.cboAttachmentType.DisplayMember = "Description"
        Me.cboAttachmentType.FormattingEnabled = True
        Me.cboAttachmentType.InitialValueIsNothing = False
        Me.cboAttachmentType.Location = New System.Drawing.Point(147, 42)
        Me.cboAttachmentType.Name = "cboAttachmentType"
        Me.cboAttachmentType.PreventDropDown = False
        Me.cboAttachmentType.SelectNothingFlag = False
        Me.cboAttachmentType.Size = New System.Drawing.Size(160, 21)
        Me.cboAttachmentType.TabIndex = 1
        Me.cboAttachmentType.ValueMember = "ID"
        '
        'gbReservation
        '
        Me.gbReservation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbReservation.Controls.Add(Me.chkAttachToReservation)
        Me.gbReservation.Controls.Add(Me.cboAttachmentType)
        Me.gbReservation.Controls.Add(Me.Label1)
        Me.gbReservation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbReservation.Location = New System.Drawing.Point(12, 250)
        Me.gbReservation.Name = "gbReservation"
        Me.gbReservation.Size = New System.Drawing.Size(316, 71)
        Me.gbReservation.TabIndex = 1
        Me.gbReservation.TabStop = False
        Me.gbReservation.Text = "Reservation Attachment"
        '
        'frmWordMergeDocumentPicker
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(340, 362)
        Me.Controls.Add(Me.gbReservation)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvDocuments)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(356, 400)
        Me.Name = "frmWordMergeDocumentPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Word Merge Documents"
        CType(Me.dgvDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbReservation.ResumeLayout(False)
        Me.gbReservation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvDocuments As Common.Controls.DataGridView
    Friend WithEvents chkAttachToReservation As Common.Controls.CheckBox
    Friend WithEvents btnCancel As Common.Controls.Button
    Friend WithEvents btnGenerate As Common.Controls.Button
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents cboAttachmentType As Common.Controls.ComboBox
    Friend WithEvents gbReservation As System.Windows.Forms.GroupBox
End Class
