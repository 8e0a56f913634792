Partial Class frmBuildingHours
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dgvHours As TELLERA.Common.Controls.DataGridView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingHours))
        Me.dgvHours = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button()
        CType(Me.dgvHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'dgvHours
        '
        Me.dgvHours.AllowUserToAddRows = False
        Me.dgvHours.AllowUserToDeleteRows = False
        Me.dgvHours.AllowUserToOrderColumns = True
        Me.dgvHours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHours.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvHours.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHours.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHours.ColorColumnWidth = 0!
        Me.dgvHours.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvHours.ColumnsVisible = 3
        Me.dgvHours.DateColumns = CType(resources.GetObject("dgvHours.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.DateFormat = Nothing
        Me.dgvHours.DecimalColumns = CType(resources.GetObject("dgvHours.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.DecimalPlaces = 2
        Me.dgvHours.GroupBrowse = False
        Me.dgvHours.HiddenColumns = CType(resources.GetObject("dgvHours.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.Location = New System.Drawing.Point(8, 8)
        Me.dgvHours.MoneyColumns = CType(resources.GetObject("dgvHours.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.Name = "dgvHours"
        Me.dgvHours.Navigator = False
        Me.dgvHours.NavigatorNode = Nothing
        Me.dgvHours.PercentColumns = CType(resources.GetObject("dgvHours.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.PickerName = Nothing
        Me.dgvHours.ReadOnly = True
        Me.dgvHours.RowHeadersVisible = False
        Me.dgvHours.SaveColumns = True
        Me.dgvHours.SelectFirstRow = False
        Me.dgvHours.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHours.Size = New System.Drawing.Size(264, 230)
        Me.dgvHours.TabIndex = 0
        Me.dgvHours.TimeColumns = CType(resources.GetObject("dgvHours.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHours.TimeFormat = Nothing
        Me.dgvHours.WeekdayColumns = CType(resources.GetObject("dgvHours.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnClose.Location = New System.Drawing.Point(200, 246)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        '
        'frmBuildingHours
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(278, 273)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgvHours)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(286, 301)
        Me.Name = "frmBuildingHours"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Building Hours"
        CType(Me.dgvHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

End Class
