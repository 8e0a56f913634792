<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculationBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAssignCalculations As TELLERA.Common.Controls.Button


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCalculationBrowse))
        Me.btnAssignCalculations = New TELLERA.Common.Controls.Button()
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
        Me.btnClose.TabIndex = 7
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
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 144)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.TabIndex = 6
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnAssignCalculations
        '
        Me.btnAssignCalculations.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssignCalculations.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnAssignCalculations.Location = New System.Drawing.Point(272, 108)
        Me.btnAssignCalculations.Name = "btnAssignCalculations"
        Me.btnAssignCalculations.TabIndex = 5
        Me.btnAssignCalculations.Text = "&Assign"
        '
        'frmCalculationBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.Controls.Add(Me.btnAssignCalculations)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmCalculationBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Calculations"
        Me.Controls.SetChildIndex(Me.btnAssignCalculations, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)


    End Sub

End Class
