<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebRequestBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnRefresh As TELLERA.Common.Controls.Button
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWebRequestBrowse))
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnRefresh = New TELLERA.Common.Controls.Button()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(580, 57)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 4
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(580, 32)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 3
        Me.btnNew.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(580, 342)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(580, 107)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 6
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(580, 140)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.TabIndex = 6
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 5
        Me.dgvBrowse.DateColumns.Add(4)
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 32)
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(564, 333)
        Me.dgvBrowse.TabIndex = 2
        Me.dgvBrowse.TimeColumns.Add(0)
        Me.dgvBrowse.MultiSelect = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(580, 82)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 5
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(284, 4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(52, 20)
        Me.lblStatus.TabIndex = 7
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(340, 4)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(164, 21)
        Me.cboStatus.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnRefresh.Location = New System.Drawing.Point(580, 107)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "&Refresh"
        '
        'cboBuilding
        '
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(92, 4)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(184, 21)
        Me.cboBuilding.TabIndex = 1
        '
        'lblBuilding
        '
        Me.lblBuilding.Location = New System.Drawing.Point(8, 4)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(80, 20)
        Me.lblBuilding.TabIndex = 11
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmWebRequestBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(660, 370)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblBuilding)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(668, 404)
        Me.Name = "frmWebRequestBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Web Requests"
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cboStatus, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.Controls.SetChildIndex(Me.lblBuilding, 0)
        Me.Controls.SetChildIndex(Me.cboBuilding, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
