Partial Class frmReportSetupVDI
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtExportFilePath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtBookingsPerSlide As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents dlgExportFilePath As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblBookingsPerSlide As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupVDI))
        Me.btnExport = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtExportFilePath = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblBookingsPerSlide = New TELLERA.Common.Controls.Label()
        Me.txtBookingsPerSlide = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.dlgExportFilePath = New System.Windows.Forms.SaveFileDialog()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Visible = False
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Visible = False
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.txtBookingsPerSlide)
        Me.tabDateRange.Controls.Add(Me.lblBookingsPerSlide)
        Me.tabDateRange.Controls.Add(Me.btnBrowse)
        Me.tabDateRange.Controls.Add(Me.txtExportFilePath)
        Me.tabDateRange.Controls.Add(Me.Label2)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtExportFilePath, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnBrowse, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblBookingsPerSlide, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtBookingsPerSlide, 0)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Visible = False
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Visible = False
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(472, 302)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(80, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "&Export"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Export File Path:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExportFilePath
        '
        Me.txtExportFilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExportFilePath.Location = New System.Drawing.Point(116, 140)
        Me.txtExportFilePath.Name = "txtExportFilePath"
        Me.txtExportFilePath.Size = New System.Drawing.Size(340, 20)
        Me.txtExportFilePath.TabIndex = 9
        Me.txtExportFilePath.Tag = "ExportFilePath"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
        Me.btnBrowse.Location = New System.Drawing.Point(460, 140)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowse.TabIndex = 10
        '
        'lblBookingsPerSlide
        '
        Me.lblBookingsPerSlide.AutoEllipsis = True
        Me.lblBookingsPerSlide.HighlightBorder = False
        Me.lblBookingsPerSlide.Location = New System.Drawing.Point(4, 164)
        Me.lblBookingsPerSlide.Name = "lblBookingsPerSlide"
        Me.lblBookingsPerSlide.Size = New System.Drawing.Size(104, 23)
        Me.lblBookingsPerSlide.TabIndex = 11
        Me.lblBookingsPerSlide.Text = "Bookings Per Slide:"
        Me.lblBookingsPerSlide.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBookingsPerSlide
        '
        Me.txtBookingsPerSlide.DecimalPlaces = 0
        Me.txtBookingsPerSlide.DefaultValue = CType(0, Double)
        Me.txtBookingsPerSlide.Location = New System.Drawing.Point(116, 164)
        Me.txtBookingsPerSlide.MaximumValue = 999999.0R
        Me.txtBookingsPerSlide.MinimumValue = 0.0R
        Me.txtBookingsPerSlide.Name = "txtBookingsPerSlide"
        Me.txtBookingsPerSlide.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Decimal
        Me.txtBookingsPerSlide.Size = New System.Drawing.Size(64, 20)
        Me.txtBookingsPerSlide.TabIndex = 12
        Me.txtBookingsPerSlide.Tag = "BookingsPerSlide"
        Me.txtBookingsPerSlide.Text = "0"
        Me.txtBookingsPerSlide.Value = CType(0, Double)
        '
        'dlgExportFilePath
        '
        Me.dlgExportFilePath.DefaultExt = "txt"
        Me.dlgExportFilePath.Filter = "Text Files|*.txt|Excel Files|*.xls|Power Point Files|*.ppt|All Files|*.*"
        Me.dlgExportFilePath.RestoreDirectory = True
        Me.dlgExportFilePath.Title = "Export File Path"
        '
        'frmReportSetupVDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.Controls.Add(Me.btnExport)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Video_Display_Interface/Video_Display_Interface.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupVDI"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "frmReportSetupVDI"
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.btnExport, 0)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
