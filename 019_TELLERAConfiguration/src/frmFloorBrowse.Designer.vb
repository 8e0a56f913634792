Imports TELLERA.Common.BaseObjects

Partial Class frmFloorBrowse
    Inherits BrowseForm

#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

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
    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFloorBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 2
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(360, 353)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(376, 338)
        Me.btnClose.Name = "btnClose"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(376, 120)
        Me.gbShow.Name = "gbShow"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(376, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(376, 8)
        Me.btnNew.Name = "btnNew"
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(376, 83)
        Me.btnPrint.Name = "btnPrint"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'frmFloorBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(456, 366)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(464, 400)
        Me.Name = "frmFloorBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Floors"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
