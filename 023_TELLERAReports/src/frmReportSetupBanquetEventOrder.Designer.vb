<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupBanquetEventOrder
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtReservationID As System.Windows.Forms.TextBox
    Friend WithEvents chkServiceOrderDetailsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkShowPrice As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDays As TELLERA.Common.Controls.Label
    Friend WithEvents txtBookingID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowItemSpecialInstructions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowItemNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSetPagesNumbersByBooking As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUsePageBreaks As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowItemSelections As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowItemSelectionNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblReservationID As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtReservationID = New System.Windows.Forms.TextBox()
        Me.lblReservationID = New TELLERA.Common.Controls.Label()
        Me.chkServiceOrderDetailsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkShowPrice = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDays = New TELLERA.Common.Controls.Label()
        Me.txtBookingID = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.chkShowItemNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowItemSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSetPagesNumbersByBooking = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUsePageBreaks = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowItemSelectionNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowItemSelections = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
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
        Me.btnPrint.Location = New System.Drawing.Point(388, 326)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(472, 326)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 326)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(548, 290)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.txtBookingID)
        Me.tabDateRange.Controls.Add(Me.Label2)
        Me.tabDateRange.Controls.Add(Me.txtReservationID)
        Me.tabDateRange.Controls.Add(Me.lblReservationID)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReservationID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReservationID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtBookingID, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkShowItemSelections)
        Me.tabOptions.Controls.Add(Me.chkShowItemSelectionNotes)
        Me.tabOptions.Controls.Add(Me.chkUsePageBreaks)
        Me.tabOptions.Controls.Add(Me.chkSetPagesNumbersByBooking)
        Me.tabOptions.Controls.Add(Me.chkShowUDFs)
        Me.tabOptions.Controls.Add(Me.chkShowItemSpecialInstructions)
        Me.tabOptions.Controls.Add(Me.chkShowItemNotes)
        Me.tabOptions.Controls.Add(Me.chkServiceOrderDetailsOnly)
        Me.tabOptions.Controls.Add(Me.txtDays)
        Me.tabOptions.Controls.Add(Me.chkShowPrice)
        Me.tabOptions.Controls.Add(Me.lblDays)
        Me.tabOptions.Size = New System.Drawing.Size(540, 264)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 137)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(224, 61)
        Me.pnlTimes.TabIndex = 5
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(268, 326)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(4, 109)
        Me.chkUseSpecificTimes.TabIndex = 4
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(4, 85)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(4, 61)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(116, 85)
        Me.calDateEnd.TabIndex = 3
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 165)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.TabIndex = 7
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 165)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(356, 326)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 137)
        Me.cboFormat.TabIndex = 6
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(116, 61)
        Me.calDateStart.TabIndex = 2
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'txtReservationID
        '
        Me.txtReservationID.Location = New System.Drawing.Point(116, 8)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Size = New System.Drawing.Size(100, 20)
        Me.txtReservationID.TabIndex = 0
        '
        'lblReservationID
        '
        Me.lblReservationID.AutoEllipsis = True
        Me.lblReservationID.HighlightBorder = False
        Me.lblReservationID.Location = New System.Drawing.Point(4, 8)
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Size = New System.Drawing.Size(100, 21)
        Me.lblReservationID.TabIndex = 18
        Me.lblReservationID.Text = "Reservation No.:"
        Me.lblReservationID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkServiceOrderDetailsOnly
        '
        Me.chkServiceOrderDetailsOnly.AutoEllipsis = True
        Me.chkServiceOrderDetailsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkServiceOrderDetailsOnly.Location = New System.Drawing.Point(8, 56)
        Me.chkServiceOrderDetailsOnly.Name = "chkServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Size = New System.Drawing.Size(332, 24)
        Me.chkServiceOrderDetailsOnly.TabIndex = 2
        Me.chkServiceOrderDetailsOnly.Tag = "ServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Text = "Limit Bookings To Those With Details In Selected Categories:"
        '
        'txtDays
        '
        Me.txtDays.DecimalPlaces = 0
        Me.txtDays.DefaultValue = 0R
        Me.txtDays.Location = New System.Drawing.Point(324, 8)
        Me.txtDays.MaximumValue = 999999.0R
        Me.txtDays.MinimumValue = 0R
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Nullable = False
        Me.txtDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtDays.Size = New System.Drawing.Size(60, 20)
        Me.txtDays.TabIndex = 0
        Me.txtDays.Tag = "HighlightDays"
        Me.txtDays.Text = "0"
        Me.txtDays.Value = 0R
        '
        'chkShowPrice
        '
        Me.chkShowPrice.AutoEllipsis = True
        Me.chkShowPrice.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowPrice.Location = New System.Drawing.Point(8, 32)
        Me.chkShowPrice.Name = "chkShowPrice"
        Me.chkShowPrice.Size = New System.Drawing.Size(332, 24)
        Me.chkShowPrice.TabIndex = 1
        Me.chkShowPrice.Tag = "ShowPrice"
        Me.chkShowPrice.Text = "Show Pricing:"
        '
        'lblDays
        '
        Me.lblDays.AutoEllipsis = True
        Me.lblDays.HighlightBorder = False
        Me.lblDays.Location = New System.Drawing.Point(8, 8)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(312, 20)
        Me.lblDays.TabIndex = 5
        Me.lblDays.Text = "Highlight Changes Made Within: (days)"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBookingID
        '
        Me.txtBookingID.Location = New System.Drawing.Point(116, 34)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Size = New System.Drawing.Size(100, 20)
        Me.txtBookingID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 21)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Booking No.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowItemNotes
        '
        Me.chkShowItemNotes.AutoEllipsis = True
        Me.chkShowItemNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemNotes.Location = New System.Drawing.Point(8, 80)
        Me.chkShowItemNotes.Name = "chkShowItemNotes"
        Me.chkShowItemNotes.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemNotes.TabIndex = 3
        Me.chkShowItemNotes.Tag = "ShowItemNotes"
        Me.chkShowItemNotes.Text = "Show Item Notes:"
        '
        'chkShowItemSpecialInstructions
        '
        Me.chkShowItemSpecialInstructions.AutoEllipsis = True
        Me.chkShowItemSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSpecialInstructions.Location = New System.Drawing.Point(8, 104)
        Me.chkShowItemSpecialInstructions.Name = "chkShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSpecialInstructions.TabIndex = 4
        Me.chkShowItemSpecialInstructions.Tag = "ShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Text = "Show Item Special Instructions:"
        '
        'chkShowUDFs
        '
        Me.chkShowUDFs.AutoEllipsis = True
        Me.chkShowUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUDFs.Location = New System.Drawing.Point(8, 182)
        Me.chkShowUDFs.Name = "chkShowUDFs"
        Me.chkShowUDFs.Size = New System.Drawing.Size(332, 24)
        Me.chkShowUDFs.TabIndex = 7
        Me.chkShowUDFs.Tag = "ShowUDFs"
        Me.chkShowUDFs.Text = "Show Service User Defined Fields:"
        '
        'chkSetPagesNumbersByBooking
        '
        Me.chkSetPagesNumbersByBooking.AutoEllipsis = True
        Me.chkSetPagesNumbersByBooking.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSetPagesNumbersByBooking.Location = New System.Drawing.Point(8, 207)
        Me.chkSetPagesNumbersByBooking.Name = "chkSetPagesNumbersByBooking"
        Me.chkSetPagesNumbersByBooking.Size = New System.Drawing.Size(332, 24)
        Me.chkSetPagesNumbersByBooking.TabIndex = 8
        Me.chkSetPagesNumbersByBooking.Tag = "SetPagesNumbersByBooking"
        Me.chkSetPagesNumbersByBooking.Text = "Set Page Numbers By Booking:"
        '
        'chkUsePageBreaks
        '
        Me.chkUsePageBreaks.AutoEllipsis = True
        Me.chkUsePageBreaks.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUsePageBreaks.Checked = True
        Me.chkUsePageBreaks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsePageBreaks.Location = New System.Drawing.Point(8, 231)
        Me.chkUsePageBreaks.Name = "chkUsePageBreaks"
        Me.chkUsePageBreaks.Size = New System.Drawing.Size(332, 24)
        Me.chkUsePageBreaks.TabIndex = 9
        Me.chkUsePageBreaks.Tag = "UsePageBreaks"
        Me.chkUsePageBreaks.Text = "Use Page Breaks:"
        '
        'chkShowItemSelectionNotes
        '
        Me.chkShowItemSelectionNotes.AutoEllipsis = True
        Me.chkShowItemSelectionNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSelectionNotes.Location = New System.Drawing.Point(8, 156)
        Me.chkShowItemSelectionNotes.Name = "chkShowItemSelectionNotes"
        Me.chkShowItemSelectionNotes.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSelectionNotes.TabIndex = 6
        Me.chkShowItemSelectionNotes.Tag = "ShowItemSelectionNotes"
        Me.chkShowItemSelectionNotes.Text = "Show Item Selection Notes:"
        '
        'chkShowItemSelections
        '
        Me.chkShowItemSelections.AutoEllipsis = True
        Me.chkShowItemSelections.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSelections.Location = New System.Drawing.Point(8, 130)
        Me.chkShowItemSelections.Name = "chkShowItemSelections"
        Me.chkShowItemSelections.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSelections.TabIndex = 5
        Me.chkShowItemSelections.Tag = "ShowItemSelections"
        Me.chkShowItemSelections.Text = "Show Item Selections:"
        '
        'frmReportSetupBanquetEventOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 352)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(572, 390)
        Me.Name = "frmReportSetupBanquetEventOrder"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout()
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
