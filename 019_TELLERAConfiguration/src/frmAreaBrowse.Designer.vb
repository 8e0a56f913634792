Imports TELLERA.Common.BaseObjects

Partial Public Class frmAreaBrowse
    Inherits BrowseForm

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAreaBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(272, 83)
        Me.btnPrint.Name = "btnPrint"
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
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 322)
        Me.btnClose.Name = "btnClose"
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
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 120)
        Me.gbShow.Name = "gbShow"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'frmAreaBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmAreaBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Areas"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
