<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailBrowse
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtToCCBCC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuPrintList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintEmails As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrintList As TELLERA.Common.Controls.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmailBrowse))
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.txtToCCBCC = New System.Windows.Forms.TextBox
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.cboSource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.txtBody = New System.Windows.Forms.TextBox
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.ctxPrint = New System.Windows.Forms.ContextMenu
        Me.mnuPrintList = New System.Windows.Forms.MenuItem
        Me.mnuPrintEmails = New System.Windows.Forms.MenuItem
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.btnView = New TELLERA.Common.Controls.Button
        Me.btnPrintList = New TELLERA.Common.Controls.Button
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(524, 162)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Visible = False
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(524, 228)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.TabIndex = 13
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(524, 329)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 14
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(524, 187)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(524, 137)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.Visible = False
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(524, 112)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 9
        Me.btnNew.Visible = False
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 8
        Me.dgvBrowse.DateColumns.Add(0)
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 112)
        Me.dgvBrowse.MultiSelect = True
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(508, 240)
        Me.dgvBrowse.TabIndex = 8
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Date Sent:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calStartDate
        '
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(88, 8)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(92, 20)
        Me.calStartDate.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(184, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "to"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calEndDate
        '
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(208, 8)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(92, 20)
        Me.calEndDate.TabIndex = 1
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(88, 32)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(212, 20)
        Me.txtFrom.TabIndex = 3
        Me.txtFrom.Text = ""
        '
        'txtToCCBCC
        '
        Me.txtToCCBCC.Location = New System.Drawing.Point(388, 32)
        Me.txtToCCBCC.Name = "txtToCCBCC"
        Me.txtToCCBCC.Size = New System.Drawing.Size(212, 20)
        Me.txtToCCBCC.TabIndex = 4
        Me.txtToCCBCC.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(308, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Source:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSource
        '
        Me.cboSource.InitialValueIsNothing = False
        Me.cboSource.Location = New System.Drawing.Point(388, 8)
        Me.cboSource.Name = "cboSource"
        Me.cboSource.PreventDropDown = False
        Me.cboSource.SelectNothingFlag = False
        Me.cboSource.Size = New System.Drawing.Size(212, 21)
        Me.cboSource.TabIndex = 2
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(88, 56)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(212, 20)
        Me.txtSubject.TabIndex = 5
        Me.txtSubject.Text = ""
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(388, 56)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(212, 20)
        Me.txtBody.TabIndex = 6
        Me.txtBody.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(308, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Body:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisplay
        '
        Me.btnDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnDisplay.Location = New System.Drawing.Point(544, 80)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 21)
        Me.btnDisplay.TabIndex = 7
        Me.btnDisplay.Text = "&Display"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(592, 2)
        Me.Label8.TabIndex = 22
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintList, Me.mnuPrintEmails})
        '
        'mnuPrintList
        '
        Me.mnuPrintList.Index = 0
        Me.mnuPrintList.Text = "List"
        '
        'mnuPrintEmails
        '
        Me.mnuPrintEmails.Index = 1
        Me.mnuPrintEmails.Text = "Emails"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "From:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 20)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Subject:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(308, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "To/CC/BCC:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnView.Location = New System.Drawing.Point(524, 112)
        Me.btnView.Name = "btnView"
        Me.btnView.TabIndex = 9
        Me.btnView.Text = "&View"
        '
        'btnPrintList
        '
        Me.btnPrintList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintList.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnPrintList.Location = New System.Drawing.Point(524, 137)
        Me.btnPrintList.Name = "btnPrintList"
        Me.btnPrintList.TabIndex = 10
        Me.btnPrintList.Text = "&Print"
        '
        'frmEmailBrowse
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(604, 357)
        Me.Controls.Add(Me.btnPrintList)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.cboSource)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtToCCBCC)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.calEndDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.calStartDate)
        Me.Controls.Add(Me.Label1)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(621, 391)
        Me.Name = "frmEmailBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Email History"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.calStartDate, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.dgvBrowse, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.calEndDate, 0)
        Me.Controls.SetChildIndex(Me.txtFrom, 0)
        Me.Controls.SetChildIndex(Me.txtToCCBCC, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.cboSource, 0)
        Me.Controls.SetChildIndex(Me.txtSubject, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.txtBody, 0)
        Me.Controls.SetChildIndex(Me.btnDisplay, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.btnView, 0)
        Me.Controls.SetChildIndex(Me.btnPrintList, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
