<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components Is Nothing)) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lvwDatabases As System.Windows.Forms.ListView
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents colDatabase As System.Windows.Forms.ColumnHeader
    Friend WithEvents colServer As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbDatabases As System.Windows.Forms.GroupBox
    Friend WithEvents gbSMTPSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lvwDatabases = New System.Windows.Forms.ListView()
        Me.colServer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatabase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbDatabases = New System.Windows.Forms.GroupBox()
        Me.gbSMTPSettings = New System.Windows.Forms.GroupBox()
        Me.timEnd = New TimeDropDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.timStart = New TimeDropDown()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatabases.SuspendLayout()
        Me.gbSMTPSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 389)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(236, 389)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'lvwDatabases
        '
        Me.lvwDatabases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwDatabases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colServer, Me.colDatabase})
        Me.lvwDatabases.FullRowSelect = True
        Me.lvwDatabases.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwDatabases.HideSelection = False
        Me.lvwDatabases.Location = New System.Drawing.Point(6, 19)
        Me.lvwDatabases.Name = "lvwDatabases"
        Me.lvwDatabases.Size = New System.Drawing.Size(304, 265)
        Me.lvwDatabases.TabIndex = 0
        Me.lvwDatabases.UseCompatibleStateImageBehavior = False
        Me.lvwDatabases.View = System.Windows.Forms.View.Details
        '
        'colServer
        '
        Me.colServer.Text = "Server"
        Me.colServer.Width = 150
        '
        'colDatabase
        '
        Me.colDatabase.Text = "Database"
        Me.colDatabase.Width = 150
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(316, 19)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(316, 67)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Location = New System.Drawing.Point(316, 43)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(228, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 18)
        Me.Label14.TabIndex = 132
        Me.Label14.Text = "minutes."
        '
        'numInterval
        '
        Me.numInterval.Location = New System.Drawing.Point(162, 26)
        Me.numInterval.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numInterval.Name = "numInterval"
        Me.numInterval.Size = New System.Drawing.Size(60, 20)
        Me.numInterval.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "Auto Sync Interval:"
        '
        'gbDatabases
        '
        Me.gbDatabases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatabases.Controls.Add(Me.lvwDatabases)
        Me.gbDatabases.Controls.Add(Me.btnNew)
        Me.gbDatabases.Controls.Add(Me.btnDelete)
        Me.gbDatabases.Controls.Add(Me.btnEdit)
        Me.gbDatabases.Location = New System.Drawing.Point(4, 93)
        Me.gbDatabases.Name = "gbDatabases"
        Me.gbDatabases.Size = New System.Drawing.Size(396, 290)
        Me.gbDatabases.TabIndex = 1
        Me.gbDatabases.TabStop = False
        Me.gbDatabases.Text = "Databases"
        '
        'gbSMTPSettings
        '
        Me.gbSMTPSettings.Controls.Add(Me.timEnd)
        Me.gbSMTPSettings.Controls.Add(Me.Label2)
        Me.gbSMTPSettings.Controls.Add(Me.timStart)
        Me.gbSMTPSettings.Controls.Add(Me.Label1)
        Me.gbSMTPSettings.Controls.Add(Me.Label14)
        Me.gbSMTPSettings.Controls.Add(Me.numInterval)
        Me.gbSMTPSettings.Controls.Add(Me.Label8)
        Me.gbSMTPSettings.Location = New System.Drawing.Point(4, 8)
        Me.gbSMTPSettings.Name = "gbSMTPSettings"
        Me.gbSMTPSettings.Size = New System.Drawing.Size(396, 79)
        Me.gbSMTPSettings.TabIndex = 0
        Me.gbSMTPSettings.TabStop = False
        Me.gbSMTPSettings.Text = "Settings"
        '
        'timEnd
        '
        Me.timEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEnd.DefaultType = TimeDropDown.DefaultTimeType.StartTime
        Me.timEnd.Location = New System.Drawing.Point(271, 51)
        Me.timEnd.LockTimeSelection = False
        Me.timEnd.Name = "timEnd"
        Me.timEnd.Size = New System.Drawing.Size(84, 20)
        Me.timEnd.TabIndex = 2
        Me.timEnd.TimeFormat = "h:mm tt"
        Me.timEnd.TimeInterval = Globals.IntervalMinutes.ThirtyMinutes
        Me.timEnd.TimeSelected = New Date(CType(0, Long))
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(252, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 18)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "to"
        '
        'timStart
        '
        Me.timStart.BackColor = System.Drawing.SystemColors.Control
        Me.timStart.DefaultTime = New Date(CType(0, Long))
        Me.timStart.DefaultType = TimeDropDown.DefaultTimeType.StartTime
        Me.timStart.Location = New System.Drawing.Point(162, 51)
        Me.timStart.LockTimeSelection = False
        Me.timStart.Name = "timStart"
        Me.timStart.Size = New System.Drawing.Size(84, 20)
        Me.timStart.TabIndex = 1
        Me.timStart.TimeFormat = "h:mm tt"
        Me.timStart.TimeInterval = Globals.IntervalMinutes.ThirtyMinutes
        Me.timStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 18)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Auto Sync Operation Hours:"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(404, 419)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbSMTPSettings)
        Me.Controls.Add(Me.gbDatabases)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELLERA Campus Auto Sync Configuration"
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatabases.ResumeLayout(False)
        Me.gbSMTPSettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents timEnd As TimeDropDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents timStart As TimeDropDown

#End Region

End Class
