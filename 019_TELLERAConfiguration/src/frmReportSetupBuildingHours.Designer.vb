Partial Class frmReportSetupBuildingHours
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblReportComment
        '
        Me.lblReportComment.Name = "lblReportComment"
        '
        'cboFormat
        '
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(200, 21)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Size = New System.Drawing.Size(396, 20)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Name = "lblStartingDate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 338)
        Me.btnClose.Name = "btnClose"
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Name = "lblEndingDate"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(368, 338)
        Me.btnPrint.Name = "btnPrint"
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Name = "chkUseSpecificTimes"
        Me.chkUseSpecificTimes.Visible = False
        '
        'lblEndingTime
        '
        Me.lblEndingTime.Name = "lblEndingTime"
        '
        'timStartingTime
        '
        Me.timStartingTime.Name = "timStartingTime"
        '
        'timEndingTime
        '
        Me.timEndingTime.Name = "timEndingTime"
        '
        'lblStartingTime
        '
        Me.lblStartingTime.Name = "lblStartingTime"
        '
        'tabBuildings
        '
        Me.tabBuildings.Name = "tabBuildings"
        '
        'tabCategories
        '
        Me.tabCategories.Name = "tabCategories"
        '
        'tabStatuses
        '
        Me.tabStatuses.Name = "tabStatuses"
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Name = "tabRoomTypes"
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Name = "tabEventTypes"
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Name = "tabGroupTypes"
        '
        'mcbMemorizedSetups
        '
        Me.mcbMemorizedSetups.Name = "mcbMemorizedSetups"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(452, 338)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Name = "tabReportSetup"
        Me.tabReportSetup.Size = New System.Drawing.Size(528, 302)
        '
        'tabDateRange
        '
        Me.tabDateRange.Name = "tabDateRange"
        Me.tabDateRange.Size = New System.Drawing.Size(520, 276)
        '
        'tabOptions
        '
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Size = New System.Drawing.Size(520, 276)
        '
        'lblFormat
        '
        Me.lblFormat.Name = "lblFormat"
        '
        'pnlTimes
        '
        Me.pnlTimes.Name = "pnlTimes"
        '
        'calDateStart
        '
        Me.calDateStart.Name = "calDateStart"
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(246, 338)
        Me.lblCopiesToPrint.Name = "lblCopiesToPrint"
        '
        'calDateEnd
        '
        Me.calDateEnd.Name = "calDateEnd"
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(336, 338)
        Me.txtCopiesToPrint.Name = "txtCopiesToPrint"
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'frmReportSetupBuildingHours
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(536, 366)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(544, 400)
        Me.Name = "frmReportSetupBuildingHours"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
