<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalSettings
    Inherits BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalSettings))
        Me.tmrSetDisplayValues = New System.Windows.Forms.Timer(components)
        gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(248, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(248, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(248, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(248, 83)
        Me.btnPrint.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(248, 342)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(248, 109)
        '
        'frmGlobalSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 369)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGlobalSettings"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Global Settings"
        gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrSetDisplayValues As System.Windows.Forms.Timer
End Class
