<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCurrencySymbolBrowse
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(376, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(376, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgBrowse.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgBrowse.ImageStream = Nothing
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(376, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(376, 338)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(376, 120)
        '
        'frmCurrencySymbolBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(456, 366)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(464, 400)
        Me.Name = "frmCurrencySymbolBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Currencies"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
