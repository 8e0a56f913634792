<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlerts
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

    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents dgvTicklerType As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlerts))
        Me.dgvTicklerType = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblNotes = New TELLERA.Common.Controls.Label
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnOK = New TELLERA.Common.Controls.Button
        CType(Me.dgvTicklerType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'dgvTicklerType
        '
        Me.dgvTicklerType.AllowUserToAddRows = False
        Me.dgvTicklerType.AllowUserToDeleteRows = False
        Me.dgvTicklerType.AllowUserToOrderColumns = True
        Me.dgvTicklerType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvTicklerType.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvTicklerType.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTicklerType.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTicklerType.ColorColumnWidth = 0.0!
        Me.dgvTicklerType.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvTicklerType.ColumnsVisible = 2
        Me.dgvTicklerType.DateColumns = CType(resources.GetObject("dgvTicklerType.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.DateFormat = Nothing
        Me.dgvTicklerType.DecimalColumns = CType(resources.GetObject("dgvTicklerType.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.DecimalPlaces = 2
        Me.dgvTicklerType.GroupBrowse = False
        Me.dgvTicklerType.HiddenColumns = CType(resources.GetObject("dgvTicklerType.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.Location = New System.Drawing.Point(8, 8)
        Me.dgvTicklerType.MoneyColumns = CType(resources.GetObject("dgvTicklerType.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.Name = "dgvTicklerType"
        Me.dgvTicklerType.Navigator = False
        Me.dgvTicklerType.NavigatorNode = Nothing
        Me.dgvTicklerType.PercentColumns = CType(resources.GetObject("dgvTicklerType.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.PickerName = Nothing
        Me.dgvTicklerType.ReadOnly = True
        Me.dgvTicklerType.RowHeadersVisible = False
        Me.dgvTicklerType.SaveColumns = True
        Me.dgvTicklerType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTicklerType.Size = New System.Drawing.Size(302, 223)
        Me.dgvTicklerType.TabIndex = 0
        Me.dgvTicklerType.TimeColumns = CType(resources.GetObject("dgvTicklerType.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTicklerType.TimeFormat = Nothing
        Me.dgvTicklerType.WeekdayColumns = CType(resources.GetObject("dgvTicklerType.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(316, 28)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(350, 203)
        Me.txtNotes.TabIndex = 1
        Me.txtNotes.Tag = ""
        '
        'lblNotes
        '
        Me.lblNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNotes.Location = New System.Drawing.Point(316, 8)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(350, 24)
        Me.lblNotes.TabIndex = 21
        Me.lblNotes.Text = "  Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnClose.Location = New System.Drawing.Point(590, 243)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(658, 2)
        Me.Label1.TabIndex = 23
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnOK.Location = New System.Drawing.Point(510, 243)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "&OK"
        Me.btnOK.Visible = False
        '
        'frmAlerts
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(674, 273)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.dgvTicklerType)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(690, 309)
        Me.Name = "frmAlerts"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Alerts"
        CType(Me.dgvTicklerType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
