Partial Class frmSQLQuery
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tbrMain As System.Windows.Forms.ToolBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbnOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents tbnNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents opnFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbnExecute As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbnSeparator As System.Windows.Forms.ToolBarButton
    Friend WithEvents mcbDatabase As Global.TELLERA.Common.Controls.MenuComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSQLQuery))
        Me.tbrMain = New System.Windows.Forms.ToolBar
        Me.tbnNew = New System.Windows.Forms.ToolBarButton
        Me.tbnOpen = New System.Windows.Forms.ToolBarButton
        Me.tbnSeparator = New System.Windows.Forms.ToolBarButton
        Me.tbnExecute = New System.Windows.Forms.ToolBarButton
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.opnFile = New System.Windows.Forms.OpenFileDialog
        Me.mcbDatabase = New Global.TELLERA.Common.Controls.MenuComboBox
        Me.SuspendLayout()
        '
        'tbrMain
        '
        Me.tbrMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbnNew, Me.tbnOpen, Me.tbnSeparator, Me.tbnExecute})
        Me.tbrMain.DropDownArrows = True
        Me.tbrMain.ImageList = Me.imgImages
        Me.tbrMain.Location = New System.Drawing.Point(0, 0)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.ShowToolTips = True
        Me.tbrMain.Size = New System.Drawing.Size(864, 28)
        Me.tbrMain.TabIndex = 19
        Me.tbrMain.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbnNew
        '
        Me.tbnNew.ImageIndex = 1
        Me.tbnNew.Name = "tbnNew"
        Me.tbnNew.Text = "&New"
        '
        'tbnOpen
        '
        Me.tbnOpen.ImageIndex = 0
        Me.tbnOpen.Name = "tbnOpen"
        Me.tbnOpen.Text = "&Open"
        '
        'tbnSeparator
        '
        Me.tbnSeparator.Name = "tbnSeparator"
        Me.tbnSeparator.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbnExecute
        '
        Me.tbnExecute.ImageIndex = 2
        Me.tbnExecute.Name = "tbnExecute"
        Me.tbnExecute.Text = "Execute"
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "folderopen16.gif")
        Me.imgImages.Images.SetKeyName(1, "properties16.gif")
        Me.imgImages.Images.SetKeyName(2, "dashboardgreen16.gif")
        '
        'opnFile
        '
        Me.opnFile.DefaultExt = "sql"
        Me.opnFile.Filter = "SQL Files|*.sql|Text Files|*.txt"
        Me.opnFile.Title = "Open File"
        '
        'mcbDatabase
        '
        Me.mcbDatabase.BuildingComboBox = False
        Me.mcbDatabase.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.All
        Me.mcbDatabase.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbDatabase.DataSource = Nothing
        Me.mcbDatabase.DisplayMember = ""
        Me.mcbDatabase.DroppedDown = False
        Me.mcbDatabase.LabelText = ""
        Me.mcbDatabase.Location = New System.Drawing.Point(212, 4)
        Me.mcbDatabase.Name = "mcbDatabase"
        Me.mcbDatabase.SelectedIndex = -1
        Me.mcbDatabase.SelectedItem = Nothing
        Me.mcbDatabase.SelectedValue = CType(-9999, Object)
        Me.mcbDatabase.Size = New System.Drawing.Size(150, 20)
        Me.mcbDatabase.TabIndex = 24
        Me.mcbDatabase.ValueMember = ""
        '
        'frmSQLQuery
        '
        Me.ClientSize = New System.Drawing.Size(864, 666)
        Me.Controls.Add(Me.mcbDatabase)
        Me.Controls.Add(Me.tbrMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmSQLQuery"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SQL Query"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
