Partial Class frmCalendarStyleBrowse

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCalendarStyleBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        CType(Me.btnNew, System.Windows.Forms.Control).Location = New System.Drawing.Point(272, 8)
        CType(Me.btnNew, System.Windows.Forms.Control).Name = "btnNew"
        '
        'btnDelete
        '
        CType(Me.btnDelete, System.Windows.Forms.Control).Location = New System.Drawing.Point(272, 58)
        CType(Me.btnDelete, System.Windows.Forms.Control).Name = "btnDelete"
        '
        'dgvBrowse
        '
        CType(Me.dgvBrowse, System.Windows.Forms.Control).Name = "dgvBrowse"
        CType(Me.dgvBrowse, System.Windows.Forms.Control).Size = New System.Drawing.Size(256, 344)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 120)
        Me.gbShow.Name = "gbShow"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnPrint
        '
        CType(Me.btnPrint, System.Windows.Forms.Control).Location = New System.Drawing.Point(272, 83)
        CType(Me.btnPrint, System.Windows.Forms.Control).Name = "btnPrint"
        '
        'btnClose
        '
        CType(Me.btnClose, System.Windows.Forms.Control).Location = New System.Drawing.Point(272, 329)
        CType(Me.btnClose, System.Windows.Forms.Control).Name = "btnClose"
        '
        'chkActive
        '
        CType(Me.chkActive, System.Windows.Forms.Control).Name = "chkActive"
        '
        'chkInactive
        '
        CType(Me.chkInactive, System.Windows.Forms.Control).Name = "chkInactive"
        '
        'btnEdit
        '
        CType(Me.btnEdit, System.Windows.Forms.Control).Location = New System.Drawing.Point(272, 33)
        CType(Me.btnEdit, System.Windows.Forms.Control).Name = "btnEdit"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'frmCalendarStyleBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 357)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmCalendarStyleBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Calendar Styles"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
