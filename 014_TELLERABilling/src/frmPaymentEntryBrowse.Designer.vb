Partial Class frmPaymentEntryBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents calTransactionDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPaymentEntryBrowse))
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.calTransactionDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(560, 40)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 4
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(560, 65)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(560, 90)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(560, 115)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 7
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(560, 329)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 9
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(560, 152)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.TabIndex = 8
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 5
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 40)
        Me.dgvBrowse.MoneyColumns.Add(3)
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(544, 312)
        Me.dgvBrowse.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Transaction Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calTransactionDate
        '
        Me.calTransactionDate.BuildingID = 0
        Me.calTransactionDate.DateFormat = Nothing
        Me.calTransactionDate.DateSelected = New Date(0L)
        Me.calTransactionDate.Location = New System.Drawing.Point(108, 4)
        Me.calTransactionDate.Name = "calTransactionDate"
        Me.calTransactionDate.Size = New System.Drawing.Size(104, 20)
        Me.calTransactionDate.TabIndex = 0
        '
        'lblDepartment
        '
        Me.lblDepartment.Location = New System.Drawing.Point(220, 4)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(72, 20)
        Me.lblDepartment.TabIndex = 9
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(292, 4)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(260, 21)
        Me.cboDepartment.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(628, 2)
        Me.Label2.TabIndex = 11
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPaymentEntryBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(640, 357)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboDepartment)
        Me.Controls.Add(Me.lblDepartment)
        Me.Controls.Add(Me.calTransactionDate)
        Me.Controls.Add(Me.Label1)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(648, 391)
        Me.Name = "frmPaymentEntryBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Payment Entry"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.calTransactionDate, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.lblDepartment, 0)
        Me.Controls.SetChildIndex(Me.cboDepartment, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
