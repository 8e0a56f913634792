<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupCalendar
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

    Friend WithEvents pnlMonth As System.Windows.Forms.Panel
    Friend WithEvents txtEndYear As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEndMonth As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtStartYear As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboStartMonth As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkWeeklyCalendar As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUseCalendarStyles As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkHideHolidays As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkGreyOutAdjacentCalendarDays As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkByRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowAdjacentDays As TELLERA.Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlMonth = New System.Windows.Forms.Panel
        Me.txtEndYear = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboEndMonth = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.txtStartYear = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.cboStartMonth = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.chkWeeklyCalendar = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUseCalendarStyles = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowAdjacentDays = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkGreyOutAdjacentCalendarDays = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideHolidays = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkByRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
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
        Me.pnlMonth.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.pnlMonth)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlMonth, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkByRoom)
        Me.tabOptions.Controls.Add(Me.chkHideHolidays)
        Me.tabOptions.Controls.Add(Me.chkGreyOutAdjacentCalendarDays)
        Me.tabOptions.Controls.Add(Me.chkShowAdjacentDays)
        Me.tabOptions.Controls.Add(Me.chkWeeklyCalendar)
        Me.tabOptions.Controls.Add(Me.chkUseCalendarStyles)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'pnlMonth
        '
        Me.pnlMonth.Controls.Add(Me.txtEndYear)
        Me.pnlMonth.Controls.Add(Me.Label3)
        Me.pnlMonth.Controls.Add(Me.cboEndMonth)
        Me.pnlMonth.Controls.Add(Me.Label4)
        Me.pnlMonth.Controls.Add(Me.txtStartYear)
        Me.pnlMonth.Controls.Add(Me.Label7)
        Me.pnlMonth.Controls.Add(Me.cboStartMonth)
        Me.pnlMonth.Controls.Add(Me.Label2)
        Me.pnlMonth.Location = New System.Drawing.Point(0, 4)
        Me.pnlMonth.Name = "pnlMonth"
        Me.pnlMonth.Size = New System.Drawing.Size(516, 52)
        Me.pnlMonth.TabIndex = 0
        '
        'txtEndYear
        '
        Me.txtEndYear.DecimalPlaces = 0
        Me.txtEndYear.DefaultValue = 2003.0!
        Me.txtEndYear.Location = New System.Drawing.Point(304, 28)
        Me.txtEndYear.MaximumValue = 9999.0!
        Me.txtEndYear.MinimumValue = 1995.0!
        Me.txtEndYear.Name = "txtEndYear"
        Me.txtEndYear.Nullable = False
        Me.txtEndYear.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtEndYear.Size = New System.Drawing.Size(68, 20)
        Me.txtEndYear.TabIndex = 3
        Me.txtEndYear.Text = "1995"
        Me.txtEndYear.Value = 1995.0!
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(264, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 23)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Year:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEndMonth
        '
        Me.cboEndMonth.DisplayMember = "Description"
        Me.cboEndMonth.InitialValueIsNothing = False
        Me.cboEndMonth.Location = New System.Drawing.Point(116, 28)
        Me.cboEndMonth.Name = "cboEndMonth"
        Me.cboEndMonth.PreventDropDown = False
        Me.cboEndMonth.SelectNothingFlag = False
        Me.cboEndMonth.Size = New System.Drawing.Size(144, 21)
        Me.cboEndMonth.TabIndex = 2
        Me.cboEndMonth.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "End Month:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartYear
        '
        Me.txtStartYear.DecimalPlaces = 0
        Me.txtStartYear.DefaultValue = 2003.0!
        Me.txtStartYear.Location = New System.Drawing.Point(304, 4)
        Me.txtStartYear.MaximumValue = 9999.0!
        Me.txtStartYear.MinimumValue = 1995.0!
        Me.txtStartYear.Name = "txtStartYear"
        Me.txtStartYear.Nullable = False
        Me.txtStartYear.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtStartYear.Size = New System.Drawing.Size(68, 20)
        Me.txtStartYear.TabIndex = 1
        Me.txtStartYear.Text = "1995"
        Me.txtStartYear.Value = 1995.0!
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(264, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Year:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStartMonth
        '
        Me.cboStartMonth.DisplayMember = "Description"
        Me.cboStartMonth.InitialValueIsNothing = False
        Me.cboStartMonth.Location = New System.Drawing.Point(116, 4)
        Me.cboStartMonth.Name = "cboStartMonth"
        Me.cboStartMonth.PreventDropDown = False
        Me.cboStartMonth.SelectNothingFlag = False
        Me.cboStartMonth.Size = New System.Drawing.Size(144, 21)
        Me.cboStartMonth.TabIndex = 0
        Me.cboStartMonth.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start Month:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkWeeklyCalendar
        '
        Me.chkWeeklyCalendar.AutoEllipsis = True
        Me.chkWeeklyCalendar.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWeeklyCalendar.Location = New System.Drawing.Point(8, 28)
        Me.chkWeeklyCalendar.Name = "chkWeeklyCalendar"
        Me.chkWeeklyCalendar.Size = New System.Drawing.Size(192, 24)
        Me.chkWeeklyCalendar.TabIndex = 1
        Me.chkWeeklyCalendar.Tag = "WeeklyCalendar"
        Me.chkWeeklyCalendar.Text = "Weekly Calendar:"
        '
        'chkUseCalendarStyles
        '
        Me.chkUseCalendarStyles.AutoEllipsis = True
        Me.chkUseCalendarStyles.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseCalendarStyles.Location = New System.Drawing.Point(8, 4)
        Me.chkUseCalendarStyles.Name = "chkUseCalendarStyles"
        Me.chkUseCalendarStyles.Size = New System.Drawing.Size(192, 24)
        Me.chkUseCalendarStyles.TabIndex = 0
        Me.chkUseCalendarStyles.Tag = "UseCalendarStyles"
        Me.chkUseCalendarStyles.Text = "Use Calendar Styles:"
        '
        'chkShowAdjacentDays
        '
        Me.chkShowAdjacentDays.AutoEllipsis = True
        Me.chkShowAdjacentDays.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowAdjacentDays.Location = New System.Drawing.Point(8, 52)
        Me.chkShowAdjacentDays.Name = "chkShowAdjacentDays"
        Me.chkShowAdjacentDays.Size = New System.Drawing.Size(192, 24)
        Me.chkShowAdjacentDays.TabIndex = 2
        Me.chkShowAdjacentDays.Tag = "ShowAdjacentCalendarDays"
        Me.chkShowAdjacentDays.Text = "Show Adjacent Calendar Days:"
        '
        'chkGreyOutAdjacentCalendarDays
        '
        Me.chkGreyOutAdjacentCalendarDays.AutoEllipsis = True
        Me.chkGreyOutAdjacentCalendarDays.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGreyOutAdjacentCalendarDays.Location = New System.Drawing.Point(8, 78)
        Me.chkGreyOutAdjacentCalendarDays.Name = "chkGreyOutAdjacentCalendarDays"
        Me.chkGreyOutAdjacentCalendarDays.Size = New System.Drawing.Size(192, 24)
        Me.chkGreyOutAdjacentCalendarDays.TabIndex = 3
        Me.chkGreyOutAdjacentCalendarDays.Tag = "GreyOutAdjacentCalendarDays"
        Me.chkGreyOutAdjacentCalendarDays.Text = "Gray Out Adjacent Calendar Days:"
        '
        'chkHideHolidays
        '
        Me.chkHideHolidays.AutoEllipsis = True
        Me.chkHideHolidays.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideHolidays.Location = New System.Drawing.Point(8, 104)
        Me.chkHideHolidays.Name = "chkHideHolidays"
        Me.chkHideHolidays.Size = New System.Drawing.Size(192, 24)
        Me.chkHideHolidays.TabIndex = 4
        Me.chkHideHolidays.Tag = "HideHolidays"
        Me.chkHideHolidays.Text = "Hide Special Dates:"
        '
        'chkByRoom
        '
        Me.chkByRoom.AutoEllipsis = True
        Me.chkByRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkByRoom.Location = New System.Drawing.Point(8, 131)
        Me.chkByRoom.Name = "chkByRoom"
        Me.chkByRoom.Size = New System.Drawing.Size(192, 24)
        Me.chkByRoom.TabIndex = 5
        Me.chkByRoom.Tag = "ByRoom"
        Me.chkByRoom.Text = "By Room:"
        '
        'frmReportSetupCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupCalendar"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.UseEndTime = True
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.pnlMonth.ResumeLayout(False)
        Me.pnlMonth.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
