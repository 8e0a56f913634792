Partial Class frmFloorPlanDiagramBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFloorPlanDiagramBrowse))
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.TabIndex = 1
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 37)
        Me.dgvBrowse.Size = New System.Drawing.Size(364, 347)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(378, 37)
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(378, 62)
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(378, 87)
        Me.btnDelete.TabIndex = 4
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(378, 112)
        Me.btnPrint.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(380, 361)
        Me.btnClose.TabIndex = 7
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(380, 176)
        Me.gbShow.TabIndex = 6
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.FormattingEnabled = True
        Me.cboBuilding.InitialValueIsNothing = True
        Me.cboBuilding.Location = New System.Drawing.Point(126, 10)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = True
        Me.cboBuilding.Size = New System.Drawing.Size(230, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(5, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(115, 23)
        Me.lblBuilding.TabIndex = 14
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmFloorPlanDiagramBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(460, 391)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblBuilding)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = True
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmFloorPlanDiagramBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Floor Plan Diagrams"
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblBuilding, 0)
        Me.Controls.SetChildIndex(Me.cboBuilding, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
