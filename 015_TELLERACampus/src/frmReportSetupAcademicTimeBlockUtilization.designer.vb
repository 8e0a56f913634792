<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupAcademicTimeBlockUtilization
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.numTotalNumberPeriods = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.numNumberOfDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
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
        Me.btnPrint.Location = New System.Drawing.Point(387, 286)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(471, 286)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 286)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(547, 250)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.numNumberOfDays)
        Me.tabDateRange.Controls.Add(Me.Label3)
        Me.tabDateRange.Controls.Add(Me.numTotalNumberPeriods)
        Me.tabDateRange.Controls.Add(Me.Label2)
        Me.tabDateRange.Size = New System.Drawing.Size(539, 224)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.numTotalNumberPeriods, 0)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.Label3, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.numNumberOfDays, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Size = New System.Drawing.Size(539, 224)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(265, 286)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(415, 20)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(355, 286)
        '
        'cboFormat
        '
        Me.cboFormat.Size = New System.Drawing.Size(219, 21)
        '
        'pnlOptions
        '
        Me.pnlOptions.Size = New System.Drawing.Size(555, 24)
        '
        'mnuSetups
        '
        Me.mnuSetups.Location = New System.Drawing.Point(451, 1)
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(539, 224)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(539, 224)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(539, 224)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(539, 224)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(539, 224)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(539, 224)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(520, 200)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(520, 220)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(520, 220)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(520, 220)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(520, 220)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(520, 220)
        '
        'mnuOptions
        '
        Me.mnuOptions.Location = New System.Drawing.Point(501, 1)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 200)
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(520, 24)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'numTotalNumberPeriods
        '
        Me.numTotalNumberPeriods.DecimalPlaces = 0
        Me.numTotalNumberPeriods.DefaultValue = 1
        Me.numTotalNumberPeriods.Location = New System.Drawing.Point(116, 138)
        Me.numTotalNumberPeriods.MaximumValue = 999999
        Me.numTotalNumberPeriods.MinimumValue = 1
        Me.numTotalNumberPeriods.Name = "numTotalNumberPeriods"
        Me.numTotalNumberPeriods.Nullable = False
        Me.numTotalNumberPeriods.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numTotalNumberPeriods.Size = New System.Drawing.Size(62, 20)
        Me.numTotalNumberPeriods.TabIndex = 6
        Me.numTotalNumberPeriods.Tag = "TotalNumberPeriods"
        Me.numTotalNumberPeriods.Text = "1"
        Me.numTotalNumberPeriods.Value = 1
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Total Class Meetings:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numNumberOfDays
        '
        Me.numNumberOfDays.DecimalPlaces = 0
        Me.numNumberOfDays.DefaultValue = 1
        Me.numNumberOfDays.Location = New System.Drawing.Point(116, 32)
        Me.numNumberOfDays.MaximumValue = 999999
        Me.numNumberOfDays.MinimumValue = 1
        Me.numNumberOfDays.Name = "numNumberOfDays"
        Me.numNumberOfDays.Nullable = False
        Me.numNumberOfDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numNumberOfDays.Size = New System.Drawing.Size(62, 20)
        Me.numNumberOfDays.TabIndex = 1
        Me.numNumberOfDays.Tag = "NumberOfDays"
        Me.numNumberOfDays.Text = "7"
        Me.numNumberOfDays.Value = 7
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Number Of Days:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReportSetupAcademicTimeBlockUtilization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96, 96)
        Me.ClientSize = New System.Drawing.Size(555, 310)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(571, 348)
        Me.Name = "frmReportSetupAcademicTimeBlockUtilization"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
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
    Friend WithEvents numTotalNumberPeriods As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents numNumberOfDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label

End Class
