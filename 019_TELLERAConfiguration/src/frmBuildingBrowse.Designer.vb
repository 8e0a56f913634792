Partial Class frmBuildingBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHours As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCategories As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBuildingBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenu
        Me.mnuList = New System.Windows.Forms.MenuItem
        Me.mnuHours = New System.Windows.Forms.MenuItem
        Me.mnuCategories = New System.Windows.Forms.MenuItem
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 8)
        Me.btnNew.Name = "btnNew"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 322)
        Me.btnClose.Name = "btnClose"
        '
        'btnPrint
        '
        Me.btnPrint.ContextMenu = Me.ctxPrint
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(272, 83)
        Me.btnPrint.Name = "btnPrint"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(272, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(272, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 120)
        Me.gbShow.Name = "gbShow"
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuHours, Me.mnuCategories})
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuHours
        '
        Me.mnuHours.Index = 1
        Me.mnuHours.Text = "Hours"
        Me.mnuHours.Visible = False
        '
        'mnuCategories
        '
        Me.mnuCategories.Index = 2
        Me.mnuCategories.Text = "Categories"
        '
        'frmBuildingBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmBuildingBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Buildings"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
