<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdutionItemBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnProductionAreas As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboProductionArea As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProdutionItemBrowse))
        Me.btnProductionAreas = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboProductionArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 2
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 58)
        Me.dgvBrowse.Size = New System.Drawing.Size(334, 389)
        Me.dgvBrowse.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(350, 8)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(350, 33)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(350, 58)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(350, 83)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(350, 424)
        Me.btnClose.TabIndex = 9
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(350, 258)
        Me.gbShow.TabIndex = 8
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnProductionAreas
        '
        Me.btnProductionAreas.AutoEllipsis = True
        Me.btnProductionAreas.Location = New System.Drawing.Point(348, 162)
        Me.btnProductionAreas.Name = "btnProductionAreas"
        Me.btnProductionAreas.Size = New System.Drawing.Size(75, 23)
        Me.btnProductionAreas.TabIndex = 7
        Me.btnProductionAreas.Text = "Prod. Areas"
        Me.btnProductionAreas.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Production Area:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProductionArea
        '
        Me.cboProductionArea.DisplayMember = "Description"
        Me.cboProductionArea.FormattingEnabled = True
        Me.cboProductionArea.InitialValueIsNothing = False
        Me.cboProductionArea.Location = New System.Drawing.Point(97, 5)
        Me.cboProductionArea.Name = "cboProductionArea"
        Me.cboProductionArea.PreventDropDown = False
        Me.cboProductionArea.SelectNothingFlag = False
        Me.cboProductionArea.Size = New System.Drawing.Size(245, 21)
        Me.cboProductionArea.TabIndex = 0
        Me.cboProductionArea.ValueMember = "ID"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(97, 32)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(245, 20)
        Me.txtSearch.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(5, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Filter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProdutionItemBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(430, 454)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboProductionArea)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnProductionAreas)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmProdutionItemBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Production Items"
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnProductionAreas, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.cboProductionArea, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.txtSearch, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
