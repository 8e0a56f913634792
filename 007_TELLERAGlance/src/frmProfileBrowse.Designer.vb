<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileBrowse
    Inherits BrowseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfileBrowse))
        gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(272, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(272, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgBrowse.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgBrowse.ImageStream = Nothing
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(272, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 330)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 120)
        '
        'frmProfileBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 357)
        Me.hlpHelpProvider.HelpNamespace = ""
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmProfileBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Profiles"
        gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
