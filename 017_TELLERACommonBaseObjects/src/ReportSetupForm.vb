Imports TELLERA.Common.Globals

''' <summary>
''' Base window of every report setup. It shows the ReportSetup it is given: the date range, the
''' filter tabs (buildings, categories, statuses, room, event and group types, floors), the
''' format, comment and copies, and the memorized setups. Print and Preview validate the fields,
''' hand the selections to the ReportSetup, save its settings and run the report it builds.
''' Subclasses add their own options and override ValidateFields, SetFilter and SetForm.
''' </summary>
Public Class ReportSetupForm

#Region " Member Variables "
    Private objReportSetup As ReportSetup
    Private dvwReportData As DataView
    Private gctlDisabled As New List(Of Control)
    Private gctlUnlock As New List(Of Control)
    Private tabSelectedTab As TabPage
    Private ctlSelectedField As Control
    Private blnUseStartDate As Boolean = True
    Private blnUseEndDate As Boolean = True
    Private blnUseEndTime As Boolean = True
    Private blnCategoriesRequired As Boolean = True
    Private blnSettingsOnly As Boolean
    Private blnLegalPaperSize As Boolean
    Private blnEmailReportSetup As Boolean
    Private blnFillingSetups As Boolean
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Only the base controls exist while this runs; a subclass builds its own controls after
    ''' MyBase.New returns, so overrides called from here must allow for them being Nothing.
    ''' </summary>
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        objReportSetup = objSetup

        Try
            If Not objReportSetup Is Nothing Then
                Me.Text = objReportSetup.Title
                cboFormat.DataSource = objReportSetup.Formats
                If objReportSetup.FormatID <> 0 Then
                    cboFormat.SelectedValue = objReportSetup.FormatID
                ElseIf cboFormat.Items.Count > 0 Then
                    cboFormat.SelectedIndex = 0
                End If
                ' A start or end date the caller set on the setup is shown; otherwise today.
                If objReportSetup.StartDate = Date.MinValue Then
                    calDateStart.DateSelected = TELLERA.Common.Functions.GetTodayOffSet.Date
                Else
                    calDateStart.DateSelected = objReportSetup.StartDate.Date
                End If
                If objReportSetup.EndDate = Date.MinValue Then
                    calDateEnd.DateSelected = calDateStart.DateSelected
                Else
                    calDateEnd.DateSelected = objReportSetup.EndDate.Date
                End If
            End If

            If Not Variables.TELLERASettings Is Nothing Then
                tabBuildings.Text = Variables.TELLERASettings.BuildingTitlePlural
                tabRoomTypes.Text = Variables.TELLERASettings.RoomTitleSingular & " Types"
                tabGroupTypes.Text = Variables.TELLERASettings.GroupTitleSingular & " Types"
                chkIncludeInactiveRooms.Text = "Include Inactive " & Variables.TELLERASettings.RoomTitlePlural & ":"
            End If

            pnlTimes.Enabled = chkUseSpecificTimes.Checked

            SetListBoxes()
            SetTabs()
            SetForm()
            AlignControls()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For the designer only.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing)
    End Sub
#End Region

#Region " Properties "
    Public ReadOnly Property ReportSetup() As ReportSetup
        Get
            Return objReportSetup
        End Get
    End Property

    ''' <summary>
    ''' The rows of the report built by the last successful SetReport.
    ''' </summary>
    Public ReadOnly Property ReportData() As DataView
        Get
            Return dvwReportData
        End Get
    End Property

    Public Property StartDate() As Date
        Get
            Return calDateStart.DateSelected
        End Get
        Set(ByVal Value As Date)
            calDateStart.DateSelected = Value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return calDateEnd.DateSelected
        End Get
        Set(ByVal Value As Date)
            calDateEnd.DateSelected = Value
        End Set
    End Property

    Public ReadOnly Property ReportComment() As String
        Get
            Return txtReportComment.Text
        End Get
    End Property

    Public ReadOnly Property BookingStartsOnly() As Boolean
        Get
            Return chkBookingStartsOnly.Checked
        End Get
    End Property

    Public ReadOnly Property IncludeInactiveRooms() As Boolean
        Get
            Return chkIncludeInactiveRooms.Checked
        End Get
    End Property

    Public Property UseStartDate() As Boolean
        Get
            Return blnUseStartDate
        End Get
        Set(ByVal Value As Boolean)
            blnUseStartDate = Value
            lblStartingDate.Visible = Value
            calDateStart.Visible = Value
        End Set
    End Property

    Public Property UseEndDate() As Boolean
        Get
            Return blnUseEndDate
        End Get
        Set(ByVal Value As Boolean)
            blnUseEndDate = Value
            lblEndingDate.Visible = Value
            calDateEnd.Visible = Value
        End Set
    End Property

    Public Property UseEndTime() As Boolean
        Get
            Return blnUseEndTime
        End Get
        Set(ByVal Value As Boolean)
            blnUseEndTime = Value
            lblEndingTime.Visible = Value
            timEndingTime.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Hiding the specific times also clears them, so hidden times never narrow the report.
    ''' </summary>
    Public Property UseSpecificTimes() As Boolean
        Get
            Return chkUseSpecificTimes.Visible
        End Get
        Set(ByVal Value As Boolean)
            chkUseSpecificTimes.Visible = Value
            pnlTimes.Visible = Value
            If Not Value Then chkUseSpecificTimes.Checked = False
        End Set
    End Property

    Public WriteOnly Property ShowSpecificTimes() As Boolean
        Set(ByVal Value As Boolean)
            UseSpecificTimes = Value
        End Set
    End Property

    Public WriteOnly Property UseReportComment() As Boolean
        Set(ByVal Value As Boolean)
            lblReportComment.Visible = Value
            txtReportComment.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseIncludeAllData() As Boolean
        Set(ByVal Value As Boolean)
            chkIncludeAllData.Visible = Value
            If Not Value Then chkIncludeAllData.Checked = False
        End Set
    End Property

    Public WriteOnly Property ShowFormat() As Boolean
        Set(ByVal Value As Boolean)
            lblFormat.Visible = Value
            cboFormat.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' When True (the default), Print and Preview need at least one selected category.
    ''' </summary>
    Public Property CategoriesRequired() As Boolean
        Get
            Return blnCategoriesRequired
        End Get
        Set(ByVal Value As Boolean)
            blnCategoriesRequired = Value
        End Set
    End Property

    Public Property SettingsOnly() As Boolean
        Get
            Return blnSettingsOnly
        End Get
        Set(ByVal Value As Boolean)
            blnSettingsOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the report on legal paper instead of the user's paper size.
    ''' </summary>
    Public Property LegalPaperSize() As Boolean
        Get
            Return blnLegalPaperSize
        End Get
        Set(ByVal Value As Boolean)
            blnLegalPaperSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Hands the setup to the preview, so its Email button sends the report with the setup's
    ''' details.
    ''' </summary>
    Public Property EmailReportSetup() As Boolean
        Get
            Return blnEmailReportSetup
        End Get
        Set(ByVal Value As Boolean)
            blnEmailReportSetup = Value
        End Set
    End Property
#End Region

#Region " Event Handlers "
    Private Sub ReportSetupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.DesignMode OrElse objReportSetup Is Nothing Then Exit Sub
            FillMemorizedSetups()
            SetForm()
            AlignControls()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ReportSetupForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AlignControls()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Print()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        PrintPreview()
    End Sub

    Private Sub chkUseSpecificTimes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseSpecificTimes.CheckedChanged
        pnlTimes.Enabled = chkUseSpecificTimes.Checked
    End Sub

    Private Sub mcbMemorizedSetups_Updated() Handles mcbMemorizedSetups.Updated
        If Not blnFillingSetups Then LoadMemorizedReport()
    End Sub

    Private Sub mnuMemorize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMemorize.Click
        MemorizeReport()
    End Sub

    Private Sub mnuAutomate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAutomate.Click
        Try
            If objReportSetup.ReportSetupID = 0 OrElse Not objReportSetup.Memorized Then
                Throw New Exception("Memorize the report setup before automating it.", Variables.TELLERAException)
            End If
            CType(Me.MdiParent, BaseForm).AutomateReport(objReportSetup.ReportSetupID)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSetups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSetups.Click
        EditSetups()
    End Sub

    Private Sub mnuSelectAllFilters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAllFilters.Click
        SelectAllFilters()
    End Sub

    Private Sub mnuUnlock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnlock.Click
        UnlockForm()
    End Sub
#End Region

#Region " Overridable Methods "
    ''' <summary>
    ''' Shows the saved values of the setup and, for a memorized setup that is only being run,
    ''' locks the fields. The date range and the controls given to AddUnlockControl stay open.
    ''' </summary>
    Protected Overridable Sub SetForm()
        If objReportSetup Is Nothing Then Exit Sub

        Functions.SetFields(Me, objReportSetup.Settings)
        If objReportSetup.FormatID <> 0 Then cboFormat.SelectedValue = objReportSetup.FormatID

        If objReportSetup.Memorized AndAlso Not objReportSetup.IsNew AndAlso Not objReportSetup.EditMemorized Then
            Functions.SetFieldsEnabled(tabReportSetup, False)
            For Each ctl As Control In New Control() {calDateStart, calDateEnd, chkUseSpecificTimes, pnlTimes, timStartingTime, timEndingTime}
                ctl.Enabled = True
            Next
            For Each ctl As Control In gctlUnlock
                Functions.SetFieldsEnabled(ctl, True)
            Next
            pnlTimes.Enabled = chkUseSpecificTimes.Checked
            mnuUnlock.Enabled = True
        Else
            mnuUnlock.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens every field of a memorized setup for changes; the controls given to
    ''' AddDisabledControl stay disabled.
    ''' </summary>
    Protected Overridable Sub UnlockForm()
        Try
            Functions.SetFieldsEnabled(tabReportSetup, True)
            For Each ctl As Control In gctlDisabled
                ctl.Enabled = False
            Next
            pnlTimes.Enabled = chkUseSpecificTimes.Checked
            If Not objReportSetup Is Nothing AndAlso objReportSetup.Memorized Then objReportSetup.EditMemorized = True
            mnuUnlock.Enabled = False
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills each filter tab the setup uses from the setup's constraint views.
    ''' </summary>
    Protected Overridable Sub SetListBoxes()
        If objReportSetup Is Nothing Then Exit Sub
        If objReportSetup.UseBuildings Then pikBuildings.Items = objReportSetup.Buildings
        If objReportSetup.UseCategories Then pikCategories.Items = objReportSetup.Categories
        If objReportSetup.UseStatuses Then pikStatuses.Items = objReportSetup.Statuses
        If objReportSetup.UseRoomTypes Then pikRoomTypes.Items = objReportSetup.RoomTypes
        If objReportSetup.UseEventTypes Then pikEventTypes.Items = objReportSetup.EventTypes
        If objReportSetup.UseGroupTypes Then pikGroupTypes.Items = objReportSetup.GroupTypes
        If objReportSetup.UseFloors Then pikFloors.Items = objReportSetup.Floors
    End Sub

    ''' <summary>
    ''' Shows every filter tab the setup uses and selects all of their items.
    ''' </summary>
    Protected Overridable Sub SelectAllFilters()
        Try
            SetTabs()
            For Each dvw As DataView In New DataView() {objReportSetup.Buildings, objReportSetup.Categories, objReportSetup.Statuses, _
                                                        objReportSetup.RoomTypes, objReportSetup.EventTypes, objReportSetup.GroupTypes, objReportSetup.Floors}
                If dvw IsNot Nothing Then
                    dvw.RowFilter = String.Empty
                    For Each drv As DataRowView In dvw
                        drv("Selected") = 1
                    Next
                End If
            Next
            SetListBoxes()
            tabReportSetup.SelectedTab = tabDateRange
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the dates, times and format to the setup; without UseEndDate the end date is the
    ''' start date. Without specific times the end date runs to the end of its day.
    ''' </summary>
    Protected Overridable Sub SetFilter()
        objReportSetup.StartDate = calDateStart.DateSelected.Date
        objReportSetup.EndDate = If(blnUseEndDate, calDateEnd, calDateStart).DateSelected.Date
        If chkUseSpecificTimes.Checked Then
            objReportSetup.StartDate = objReportSetup.StartDate.Add(timStartingTime.TimeSelected.TimeOfDay)
            objReportSetup.EndDate = objReportSetup.EndDate.Add(timEndingTime.TimeSelected.TimeOfDay)
        Else
            objReportSetup.EndDate = objReportSetup.EndDate.AddMinutes(1439)
        End If
        If cboFormat.CheckValueSelected <> Constants.EMSIDNothing Then objReportSetup.FormatID = CInt(cboFormat.SelectedValue)
    End Sub

    ''' <summary>
    ''' Overrides add their own checks, call ValidateBaseFields, show the errors and finally call
    ''' SelectField.
    ''' </summary>
    Protected Overridable Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try
            ValidateBaseFields(objError)
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            SelectField()
        End Try
    End Function

    Protected Overridable Sub PrintPreview()
        PrintPreview(False)
    End Sub

    Protected Overridable Sub Print()
        Print(False)
    End Sub

    Protected Overridable Sub AlignControls()
        If tabReportSetup Is Nothing OrElse btnClose Is Nothing Then Exit Sub
        tabReportSetup.Width = Me.ClientSize.Width - tabReportSetup.Left * 2
        tabReportSetup.Height = Me.ClientSize.Height - tabReportSetup.Top - (btnClose.Height + 14)
        btnClose.Top = tabReportSetup.Top + tabReportSetup.Height + 8
        btnClose.Left = tabReportSetup.Left
        btnPrintPreview.Top = btnClose.Top
        btnPrintPreview.Left = tabReportSetup.Left + tabReportSetup.Width - btnPrintPreview.Width
        btnPrint.Top = btnClose.Top
        btnPrint.Left = btnPrintPreview.Left - btnPrint.Width - 9
        txtCopiesToPrint.Top = btnClose.Top + 1
        txtCopiesToPrint.Left = btnPrint.Left - txtCopiesToPrint.Width - 8
        lblCopiesToPrint.Top = btnClose.Top + 4
        lblCopiesToPrint.Left = txtCopiesToPrint.Left - lblCopiesToPrint.Width - 2
        pnlOptions.Width = tabReportSetup.Width
    End Sub

    ''' <summary>
    ''' The report's memorized setups: the ad hoc row (ID 0) and those of this report type.
    ''' </summary>
    Protected Overridable Function MemorizedSetups() As DataView
        Dim objData As New DataAccessComponent
        Dim sqlParams As SqlClient.SqlParameterCollection = objData.ParameterCollection

        sqlParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        MemorizedSetups = objData.Retrieve("tellera_RPT_MemorizedSetups", sqlParams)
        MemorizedSetups.RowFilter = "ID = 0 OR ReportID = " & CStr(CInt(objReportSetup.ReportType))

        objData.Dispose()
    End Function

    Protected Overridable Sub EditSetups()
        EditSetups("ID <> 0 AND ReportID = " & CStr(CInt(objReportSetup.ReportType)))
    End Sub

    ''' <summary>
    ''' Opens the memorized setups of this report for editing and refreshes the list when one was
    ''' changed or deleted.
    ''' </summary>
    Protected Sub EditSetups(ByVal strFilter As String)
        Try
            Dim dvwSetups As DataView = MemorizedSetups()
            dvwSetups.RowFilter = strFilter
            Dim frm As New frmReportSetupMemorized
            frm.MemorizedReports = dvwSetups
            frm.UserID = Variables.TELLERAUser.ID
            frm.ShowDialog(Me.MdiParent)
            If frm.DataChanged Then FillMemorizedSetups()
            frm.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the setup picked in the memorized setups list (ID 0 is the user's own ad hoc setup)
    ''' and shows it.
    ''' </summary>
    Protected Overridable Sub LoadMemorizedReport()
        Try
            Cursor = Cursors.WaitCursor
            Dim intID As Integer = CInt(Functions.Nz(mcbMemorizedSetups.SelectedValue, 0))
            objReportSetup.ReportSetupID = intID
            objReportSetup.Memorized = (intID <> 0)
            objReportSetup.IsNew = False
            objReportSetup.GetData()
            If objReportSetup.FormatID <> 0 Then cboFormat.SelectedValue = objReportSetup.FormatID
            ' Fields locked for the previous setup are opened first; SetForm locks them again for
            ' a memorized one, which is only run, not edited.
            UnlockForm()
            objReportSetup.EditMemorized = False
            SetListBoxes()
            SetTabs()
            SetForm()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region " Report Methods "
    ''' <summary>
    ''' Validates the fields, hands the selections to the setup and saves them, then builds the
    ''' report unless blnSettingsOnly or SettingsOnly. Returns False when a step fails.
    ''' </summary>
    Protected Function SetReport(Optional ByVal blnSettingsOnly As Boolean = False) As Boolean
        Try
            If Not ValidateFields(New ErrorList) Then Return False
            Cursor = Cursors.WaitCursor
            SetFilter()
            objReportSetup.SaveSettings()
            If blnSettingsOnly OrElse SettingsOnly Then Return True

            Me.Report = objReportSetup.GetReport()
            If Me.Report Is Nothing Then Return False
            dvwReportData = TryCast(Me.Report.DataSource, DataView)
            If dvwReportData IsNot Nothing AndAlso dvwReportData.Count = 0 AndAlso Not objReportSetup.AllowNoData Then
                Throw New Exception("No data found for the selected criteria.", Variables.TELLERAException)
            End If
            Return True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return False
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Protected Sub PrintPreview(ByVal blnIncludeCriteria As Boolean)
        PrintPreview(blnIncludeCriteria, False)
    End Sub

    ''' <summary>
    ''' Shows the report in a preview window beside this form. blnReportSet tells that SetReport
    ''' has already run. With blnIncludeCriteria the criteria page follows the report.
    ''' </summary>
    Protected Sub PrintPreview(ByVal blnIncludeCriteria As Boolean, ByVal blnReportSet As Boolean)
        Try
            If Not blnReportSet AndAlso Not SetReport() Then Exit Sub
            Cursor = Cursors.WaitCursor

            SetPageSettings(Me.Report)
            Dim frmPreview As New ReportPreviewForm(Me.Report)
            frmPreview.MergeReports = TakeMergeReports(blnIncludeCriteria)
            If blnEmailReportSetup Then frmPreview.ReportSetup = objReportSetup
            frmPreview.MdiParent = Me.MdiParent
            frmPreview.Show()

            AfterReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs the report and sends it, and any merged reports, to the printer with the number of
    ''' copies asked for.
    ''' </summary>
    Protected Sub Print(ByVal blnIncludeCriteria As Boolean)
        Try
            If Not SetReport() Then Exit Sub
            Cursor = Cursors.WaitCursor

            SetPageSettings(Me.Report)
            Me.Report.Run()
            For Each rpt As DataDynamics.ActiveReports.ActiveReport In TakeMergeReports(blnIncludeCriteria)
                rpt.PageSettings.Margins = Me.Report.PageSettings.Margins
                rpt.PageSettings.PaperKind = Me.Report.PageSettings.PaperKind
                rpt.Run()
                Me.Report.Document.Pages.AddRange(rpt.Document.Pages)
            Next
            Me.Report.Document.Printer.PrinterSettings.Copies = CShort(Math.Max(1, txtCopiesToPrint.Value))
            Me.Report.Document.Print(True, False, True)

            AfterReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Function TakeMergeReports(ByVal blnIncludeCriteria As Boolean) As List(Of DataDynamics.ActiveReports.ActiveReport)
        Dim grpt As New List(Of DataDynamics.ActiveReports.ActiveReport)(objReportSetup.MergeReports)
        objReportSetup.MergeReports.Clear()
        If blnIncludeCriteria Then grpt.Add(objReportSetup.GetReportCriteriaReport(False))
        Return grpt
    End Function

    Private Sub SetPageSettings(ByVal rpt As DataDynamics.ActiveReports.ActiveReport)
        If blnLegalPaperSize Then
            rpt.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Legal
        ElseIf Variables.TELLERAUser.PaperSize = Constants.PaperSize.A4 Then
            rpt.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Else
            rpt.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        End If
    End Sub

    ''' <summary>
    ''' Closes the form when the user asks for that; otherwise an ad hoc or new setup reloads its
    ''' saved constraints.
    ''' </summary>
    Private Sub AfterReport()
        If Variables.TELLERAUser.CloseReportSetupForm Then
            Me.Close()
        ElseIf Not objReportSetup.Memorized OrElse objReportSetup.IsNew Then
            objReportSetup.GetConstraints()
            SetListBoxes()
        End If
    End Sub
#End Region

#Region " Field Methods "
    ''' <summary>
    ''' Checks the base fields: the dates in order, the times, the format, the copies and a
    ''' selection on each filter tab shown.
    ''' </summary>
    Protected Sub ValidateBaseFields(ByRef objError As ErrorList)
        If blnUseStartDate AndAlso calDateStart.Visible AndAlso calDateStart.DateSelected = Date.MinValue Then
            objError.Add("Starting Date is required.")
            SetSelectedField(tabDateRange, calDateStart)
        End If
        If blnUseEndDate AndAlso calDateEnd.Visible AndAlso calDateEnd.DateSelected = Date.MinValue Then
            objError.Add("Ending Date is required.")
            SetSelectedField(tabDateRange, calDateEnd)
        End If
        If blnUseStartDate AndAlso blnUseEndDate AndAlso calDateStart.Visible AndAlso calDateEnd.Visible _
            AndAlso calDateStart.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected < calDateStart.DateSelected Then
            objError.Add("Ending Date must not be before Starting Date.")
            SetSelectedField(tabDateRange, calDateEnd)
        End If
        If chkUseSpecificTimes.Visible AndAlso chkUseSpecificTimes.Checked Then
            If timStartingTime.TimeSelected = Date.MinValue Then
                objError.Add("Starting Time is required.")
                SetSelectedField(tabDateRange, timStartingTime)
            End If
            If blnUseEndTime AndAlso timEndingTime.TimeSelected = Date.MinValue Then
                objError.Add("Ending Time is required.")
                SetSelectedField(tabDateRange, timEndingTime)
            End If
        End If
        If cboFormat.Visible AndAlso cboFormat.CheckValueSelected = Constants.EMSIDNothing Then
            objError.Add("Format is required.")
            SetSelectedField(tabDateRange, cboFormat)
        End If
        If txtCopiesToPrint.Visible AndAlso txtCopiesToPrint.Value < 1 Then
            objError.Add("Copies To Print must be at least 1.")
            SetSelectedField(tabDateRange, txtCopiesToPrint)
        End If
        If objReportSetup Is Nothing Then Exit Sub
        CheckFilter(objError, objReportSetup.UseBuildings, tabBuildings, pikBuildings)
        CheckFilter(objError, objReportSetup.UseCategories AndAlso blnCategoriesRequired, tabCategories, pikCategories)
        CheckFilter(objError, objReportSetup.UseStatuses, tabStatuses, pikStatuses)
        CheckFilter(objError, objReportSetup.UseRoomTypes, tabRoomTypes, pikRoomTypes)
        CheckFilter(objError, objReportSetup.UseEventTypes, tabEventTypes, pikEventTypes)
        CheckFilter(objError, objReportSetup.UseGroupTypes, tabGroupTypes, pikGroupTypes)
        CheckFilter(objError, objReportSetup.UseFloors, tabFloors, pikFloors)
    End Sub

    Private Sub CheckFilter(ByRef objError As ErrorList, ByVal blnUsed As Boolean, ByVal tab As TabPage, ByVal pik As Controls.Picker)
        If blnUsed AndAlso tabReportSetup.TabPages.Contains(tab) AndAlso Not pik.Selected Then
            objError.Add("Select at least one item on the " & tab.Text & " tab.")
            SetSelectedField(tab, pik)
        End If
    End Sub

    ''' <summary>
    ''' Remembers the first field that failed validation; SelectField then shows its tab and
    ''' focuses it.
    ''' </summary>
    Protected Sub SetSelectedField(ByVal tab As TabPage, ByVal ctl As Control)
        If ctlSelectedField Is Nothing Then
            tabSelectedTab = tab
            ctlSelectedField = ctl
        End If
    End Sub

    Protected Sub SelectField()
        Try
            If ctlSelectedField IsNot Nothing Then
                If tabSelectedTab IsNot Nothing AndAlso tabReportSetup.TabPages.Contains(tabSelectedTab) Then
                    tabReportSetup.SelectedTab = tabSelectedTab
                End If
                If ctlSelectedField.Visible AndAlso ctlSelectedField.Enabled Then ctlSelectedField.Focus()
            End If
        Finally
            tabSelectedTab = Nothing
            ctlSelectedField = Nothing
        End Try
    End Sub

    Protected Sub SetFields(ByVal frm As Form, ByVal dvwSettings As DataView)
        Functions.SetFields(frm, dvwSettings)
    End Sub

    ''' <summary>
    ''' A control that stays disabled when a memorized setup is unlocked.
    ''' </summary>
    Protected Sub AddDisabledControl(ByVal ctl As Control)
        If Not gctlDisabled.Contains(ctl) Then gctlDisabled.Add(ctl)
    End Sub

    Protected Sub RemoveDisabledControl(ByVal ctl As Control)
        gctlDisabled.Remove(ctl)
    End Sub

    ''' <summary>
    ''' A control that stays open when a memorized setup is locked.
    ''' </summary>
    Protected Sub AddUnlockControl(ByVal ctl As Control)
        If Not gctlUnlock.Contains(ctl) Then gctlUnlock.Add(ctl)
    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Shows the filter tabs the setup uses, in a fixed order after the date range, and removes
    ''' the others. Tabs a subclass added keep their places.
    ''' </summary>
    Private Sub SetTabs()
        If objReportSetup Is Nothing Then Exit Sub
        Dim intIndex As Integer = tabReportSetup.TabPages.IndexOf(tabDateRange) + 1
        For Each stc As KeyValuePair(Of TabPage, Boolean) In New KeyValuePair(Of TabPage, Boolean)() { _
            New KeyValuePair(Of TabPage, Boolean)(tabBuildings, objReportSetup.UseBuildings), _
            New KeyValuePair(Of TabPage, Boolean)(tabCategories, objReportSetup.UseCategories), _
            New KeyValuePair(Of TabPage, Boolean)(tabStatuses, objReportSetup.UseStatuses), _
            New KeyValuePair(Of TabPage, Boolean)(tabRoomTypes, objReportSetup.UseRoomTypes), _
            New KeyValuePair(Of TabPage, Boolean)(tabEventTypes, objReportSetup.UseEventTypes), _
            New KeyValuePair(Of TabPage, Boolean)(tabGroupTypes, objReportSetup.UseGroupTypes), _
            New KeyValuePair(Of TabPage, Boolean)(tabFloors, objReportSetup.UseFloors)}
            If stc.Value Then
                If Not tabReportSetup.TabPages.Contains(stc.Key) Then tabReportSetup.TabPages.Insert(intIndex, stc.Key)
                intIndex = tabReportSetup.TabPages.IndexOf(stc.Key) + 1
            ElseIf tabReportSetup.TabPages.Contains(stc.Key) Then
                tabReportSetup.TabPages.Remove(stc.Key)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the memorized setups and shows the one this setup was loaded from.
    ''' </summary>
    Private Sub FillMemorizedSetups()
        blnFillingSetups = True
        Try
            mcbMemorizedSetups.DataSource = MemorizedSetups()
            If objReportSetup.Memorized Then
                mcbMemorizedSetups.SelectedValue = objReportSetup.ReportSetupID
            Else
                mcbMemorizedSetups.SelectedValue = 0
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            blnFillingSetups = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current selections as a new memorized setup under the description asked for.
    ''' </summary>
    Private Sub MemorizeReport()
        Try
            If Not ValidateFields(New ErrorList) Then Exit Sub
            Dim frm As New frmReportSetupMemorize(CType(mcbMemorizedSetups.DataSource, DataView))
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                SetFilter()
                objReportSetup.Description = frm.Description
                objReportSetup.PublicRecord = frm.PublicRecord
                objReportSetup.ReportSetupID = 0
                objReportSetup.Memorized = True
                objReportSetup.SaveSettings()
                objReportSetup.GetConstraints()
                SetListBoxes()
                FillMemorizedSetups()
                SetForm()
            End If
            frm.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
