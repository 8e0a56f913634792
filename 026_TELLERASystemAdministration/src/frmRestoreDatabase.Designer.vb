Partial Class frmRestoreDatabase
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvFiles As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRestore As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents cboFrom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvFiles = New TELLERA.Common.Controls.DataGridView()
        Me.btnRestore = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.cboFrom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'dgvFiles
        '
        Me.dgvFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvFiles.ColorColumnWidth = 0!
        Me.dgvFiles.ColumnsVisible = 1
        Me.dgvFiles.DataSource = Nothing
        Me.dgvFiles.DateFormat = Nothing
        Me.dgvFiles.DecimalPlaces = 2
        Me.dgvFiles.GroupBrowse = False
        Me.dgvFiles.Location = New System.Drawing.Point(8, 32)
        Me.dgvFiles.MultiSelect = False
        Me.dgvFiles.Name = "dgvFiles"
        Me.dgvFiles.Navigator = False
        Me.dgvFiles.NavigatorNode = Nothing
        Me.dgvFiles.Size = New System.Drawing.Size(636, 264)
        Me.dgvFiles.TabIndex = 0
        Me.dgvFiles.TimeFormat = Nothing
        '
        'btnRestore
        '
        Me.btnRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestore.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRestore.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRestore.Location = New System.Drawing.Point(652, 32)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(75, 23)
        Me.btnRestore.TabIndex = 1
        Me.btnRestore.Text = "&Restore"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(652, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Close"
        '
        'cboFrom
        '
        Me.cboFrom.DisplayMember = "Description"
        Me.cboFrom.InitialValueIsNothing = False
        Me.cboFrom.Items.AddRange(New Object() {"Scheduled Backup", "Manual Backup"})
        Me.cboFrom.Location = New System.Drawing.Point(52, 4)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.PreventDropDown = False
        Me.cboFrom.SelectNothingFlag = False
        Me.cboFrom.Size = New System.Drawing.Size(120, 21)
        Me.cboFrom.TabIndex = 4
        Me.cboFrom.Text = "Scheduled Backup"
        Me.cboFrom.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "From:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnDelete.Location = New System.Drawing.Point(652, 60)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        '
        'frmRestoreDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(732, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboFrom)
        Me.Controls.Add(Me.dgvFiles)
        Me.Controls.Add(Me.btnRestore)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "System_Administration/Database_Management_Tools.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(740, 336)
        Me.Name = "frmRestoreDatabase"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Restore Database"
        Me.ResumeLayout(False)

    End Sub

End Class
