Partial Class frmCategoryBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBuildings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWebSettings As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCategoryBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuBuildings = New System.Windows.Forms.MenuItem()
        Me.mnuWebSettings = New System.Windows.Forms.MenuItem()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 3
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(404, 342)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(420, 327)
        Me.btnClose.Name = "btnClose"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(420, 120)
        Me.gbShow.Name = "gbShow"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(420, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(420, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(420, 8)
        Me.btnNew.Name = "btnNew"
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnPrint
        '
        Me.btnPrint.ContextMenu = Me.ctxPrint
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(420, 83)
        Me.btnPrint.Name = "btnPrint"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuBuildings, Me.mnuWebSettings})
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuBuildings
        '
        Me.mnuBuildings.Index = 1
        Me.mnuBuildings.Text = "Buildings"
        '
        'mnuWebSettings
        '
        Me.mnuWebSettings.Index = 2
        Me.mnuWebSettings.Text = "Everyday User Settings"
        '
        'frmCategoryBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(500, 334)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(508, 368)
        Me.Name = "frmCategoryBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Categories"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
