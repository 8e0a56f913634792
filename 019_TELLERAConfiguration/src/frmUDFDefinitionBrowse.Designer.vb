<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUDFDefinitionBrowse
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


    Friend WithEvents cboType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblType As TELLERA.Common.Controls.Label


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUDFDefinitionBrowse))
        Me.cboType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblType = New TELLERA.Common.Controls.Label
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 40)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(272, 65)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(272, 90)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 4
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(272, 115)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 322)
        Me.btnClose.Name = "btnClose"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 152)
        Me.gbShow.Name = "gbShow"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 4
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 40)
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 305)
        Me.dgvBrowse.TabIndex = 1
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'cboType
        '
        Me.cboType.InitialValueIsNothing = False
        Me.cboType.Location = New System.Drawing.Point(48, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.PreventDropDown = False
        Me.cboType.SelectNothingFlag = False
        Me.cboType.Size = New System.Drawing.Size(144, 21)
        Me.cboType.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(8, 8)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(40, 20)
        Me.lblType.TabIndex = 20
        Me.lblType.Text = "Type:"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUDFDefinitionBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.lblType)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(700, 384)
        Me.Name = "frmUDFDefinitionBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "User Defined Fields"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.lblType, 0)
        Me.Controls.SetChildIndex(Me.cboType, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
