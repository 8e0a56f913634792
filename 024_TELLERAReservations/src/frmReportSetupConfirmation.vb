' Collects print, preview, email and Word-merge options for reservation confirmations and hands
' them to the Confirmation object held in the base form's ReportSetup. On Load, FillForm relabels
' controls from system terminology, binds the combo lists, rebuilds the tab set and then applies
' saved settings through SetFields, hiding run-related controls when the setup only edits
' settings. Preview, print, email and Word merge each call SetReport first and stop when it
' returns False. Emailing also validates, applies the filter and, for setups that are new or not
' memorized, saves settings and reloads constraints before running the report. Most properties are
' getters that expose current control values to the caller.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration

Public Class frmReportSetupConfirmation
    Inherits ReportSetupForm

#Region "Member Variables"

    ''' <summary>
    ''' ResetOptionCheckboxes clears the option checkboxes only while this flag is True; it starts
    ''' False.
    ''' </summary>
    Private _initializationComplete As Boolean = False

#End Region

#Region "Properties"

    ''' <summary>
    ''' Shows or hides the reservation and booking ID labels and boxes as one group. In
    ''' settings-only mode FillForm hides them again on Load, so a value set before the form loads
    ''' does not survive there.
    ''' </summary>
    Public WriteOnly Property UseIDFields() As Boolean
        Set(Value As Boolean)
            lblReservationID.Visible = Value
            lblBookingID.Visible = Value
            txtReservationID.Visible = Value
            txtBookingID.Visible = Value
        End Set
    End Property


    ''' <summary>
    ''' Same control value that EmailConfirmation passes to Confirmation.EmailConfirmation as the
    ''' reservation ID.
    ''' </summary>
    Public ReadOnly Property ReservationID() As Integer
        Get
            Return txtReservationID.Value
        End Get
    End Property

    Public ReadOnly Property AttachICSFile() As Boolean
        Get
            Return chkAttachICSFile.Checked
        End Get
    End Property

    ''' <summary>
    ''' Selected ID from the list built by EmailFormats; FillForm defaults it to Summary before
    ''' saved settings are applied, so a saved choice can replace that default.
    ''' </summary>
    Public ReadOnly Property EmailFormat() As Integer
        Get
            Return cboEmailFormat.SelectedValue
        End Get
    End Property

    ''' <summary>
    ''' Message ID chosen from the list that FillForm binds from List.Messages(True); the footer
    ''' property below works the same way.
    ''' </summary>
    Public ReadOnly Property EmailHeaderMessage() As Integer
        Get
            Return cboEmailHeaderMessage.SelectedValue
        End Get
    End Property

    Public ReadOnly Property SuppressPricing() As Boolean
        Get
            Return chkSuppressPricing.Checked
        End Get
    End Property

    Public ReadOnly Property EmailFooterMessage() As Integer
        Get
            Return cboEmailFooterMessage.SelectedValue
        End Get
    End Property

    Public ReadOnly Property SuppressLocation() As Boolean
        Get
            Return chkSuppressLocation.Checked
        End Get
    End Property

    Public ReadOnly Property EmailToContact() As Boolean
        Get
            Return chkToContact.Checked
        End Get
    End Property

    Public ReadOnly Property EmailToAltContact() As Boolean
        Get
            Return chkToAltContact.Checked
        End Get
    End Property

    Public ReadOnly Property EmailToGroup() As Boolean
        Get
            Return chkToGroup.Checked
        End Get
    End Property

    Public ReadOnly Property EmailToWebUser() As Boolean
        Get
            Return chkToWebUser.Checked
        End Get
    End Property

    Public ReadOnly Property EmailCCContact() As Boolean
        Get
            Return chkCCContact.Checked
        End Get
    End Property

    Public ReadOnly Property EmailCCAltContact() As Boolean
        Get
            Return chkCCAltContact.Checked
        End Get
    End Property

    Public ReadOnly Property EmailCCGroup() As Boolean
        Get
            Return chkCCGroup.Checked
        End Get
    End Property

    Public ReadOnly Property EmailCCWebUser() As Boolean
        Get
            Return chkCCWebUser.Checked
        End Get
    End Property

    ''' <summary>
    ''' Still readable when FillForm hides the title box for a lite invoice; it then holds whatever
    ''' text the box already had.
    ''' </summary>
    Public ReadOnly Property Title() As String
        Get
            Return txtConfirmationTitle.Text
        End Get
    End Property

    ''' <summary>
    ''' chkAttachDetailedConfirmation_CheckedChanged clears and disables this box whenever the
    ''' detailed attachment is unchecked, so after that handler runs it can only be True alongside a
    ''' detailed attachment.
    ''' </summary>
    Public ReadOnly Property AddReservationIdToFileName() As Boolean
        Get
            Return chkAddReservationIdToFileName.Checked
        End Get
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The base constructor receives the setup before InitializeComponent creates the controls;
    ''' FillForm runs later, on Load, once the controls exist.
    ''' </summary>
    Public Sub New(objSetup As ReportSetup)
        MyBase.New(objSetup)
        InitializeComponent()
    End Sub

#End Region


#Region "Methods"


    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        EmailConfirmation()
    End Sub


    Private Sub frmReportSetupConfirmation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub


    ''' <summary>
    ''' Previews the report setup form
    ''' </summary>
    Protected Overrides Sub PrintPreview()
        ' The Legal paper flag is recorded before SetReport runs, on both the settings-only and
        ' the run paths.
        Try
            LegalPaperSize = (cboPaperSize.CheckValueSelected = PaperSize.Legal)

            'The user only wants to save the settings without running the report
            If CType(ReportSetup, Confirmation).SettingsOnly Then
                If Not SetReport(True) Then Exit Sub
                Me.Close()
            Else
                If Not SetReport() Then Exit Sub
                ' Set on every path that gets past SetReport, before the report is produced.
                EmailReportSetup = True

                ' HTML messages take the DevExpress preview path; otherwise the base preview runs
                ' with the arguments (False, True).
                If chkDisplayMessagesAsHTML.Checked Then
                    CType(ReportSetup, Confirmation).PrintDevExpressReport()

                    ' When the user keeps the form open, a setup that is new or not memorized has
                    ' its constraints reloaded and its list boxes refilled so the form matches
                    ' what was just run.
                    If Variables.TELLERAUser.CloseReportSetupForm Then
                        Me.Close()
                    Else
                        If Not ReportSetup.Memorized OrElse ReportSetup.IsNew Then
                            ReportSetup.GetConstraints()
                            SetListBoxes()
                        End If
                    End If
                Else
                    PrintPreview(False, True)
                End If
            End If

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub


    ''' <summary>
    ''' Prints the report
    ''' </summary>
    Protected Overrides Sub Print()
        ' Mirrors PrintPreview without the settings-only branch; FillForm hides the Print button
        ' in settings-only mode.
        Try
            LegalPaperSize = (cboPaperSize.CheckValueSelected = PaperSize.Legal)

            If Not SetReport() Then Exit Sub
            EmailReportSetup = True

            If chkDisplayMessagesAsHTML.Checked Then
                ' Passing True makes the DevExpress path print, where PrintPreview calls the same
                ' method without an argument.
                CType(ReportSetup, Confirmation).PrintDevExpressReport(True)

                If Variables.TELLERAUser.CloseReportSetupForm Then
                    Me.Close()
                Else
                    If Not ReportSetup.Memorized OrElse ReportSetup.IsNew Then
                        ReportSetup.GetConstraints()
                        SetListBoxes()
                    End If
                End If
            Else
                MyBase.Print()
            End If

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub


    Private Sub mnuWordMerge_Click(sender As Object, e As EventArgs) Handles mnuWordMerge.Click
        GenerateWordMergeDocument()
    End Sub


    ''' <summary>
    ''' Keeps the reservation-ID-in-file-name option tied to the detailed attachment: unchecking the
    ''' attachment also unchecks the option, so AddReservationIdToFileName cannot stay True on its
    ''' own.
    ''' </summary>
    Private Sub chkAttachDetailedConfirmation_CheckedChanged(sender As Object, e As EventArgs) Handles chkAttachDetailedConfirmation.CheckedChanged
        Try
            If chkAttachDetailedConfirmation.Checked Then
                chkAddReservationIdToFileName.Enabled = True
            Else
                chkAddReservationIdToFileName.Checked = False
                chkAddReservationIdToFileName.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Disables the Email Confirmation options
    ''' </summary>
    Public Sub DisableEmail()
        ' Removes the Email Options tab only if it is present, so repeat calls do nothing.
        ' FillForm always re-adds the tab on Load, so this needs to be called after Load to take
        ' effect; the Email button's hidden state is not reset by FillForm's email-enable step.
        Try
            If tabReportSetup.TabPages.Contains(tabEmailOptions) Then
                tabReportSetup.TabPages.Remove(tabEmailOptions)
                tabReportSetup.SelectedTab = tabDateRange
                btnEmail.Visible = False
            End If

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub


    ''' <summary>
    ''' Emails the confirmation
    ''' </summary>
    Private Sub EmailConfirmation()
        ' Sending needs a sender address: the user's own, or failing that the department's. When
        ' both are empty the thrown exception goes to ErrorHandler and nothing is sent.
        Try

            If Variables.TELLERAUser.EmailAddress = String.Empty Then
                Dim objDepartment As New Configuration.Department
                objDepartment.Load(Variables.TELLERAUser.DepartmentID)

                If objDepartment.EmailAddress = String.Empty Then
                    Throw New Exception("You or your Department must have an email address in order to send email.", Variables.TELLERAException)
                End If

            End If

            ' The wait cursor is set only after the address check; the Finally block restores it
            ' on every exit, including the Exit Sub paths below.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' ValidateFields shows its own error list and returns False, so a failed validation
            ' just ends the send.
            If Not ValidateFields(New ErrorList) Then Exit Sub

            ' The filter is applied before the settings save so the saved settings and reloaded
            ' constraints reflect the current selections.
            SetFilter()
            If Not ReportSetup.Memorized OrElse ReportSetup.IsNew Then
                ReportSetup.SaveSettings()
                ReportSetup.GetConstraints()
                SetListBoxes()
            End If

            ' The report is built and run before the email call because the run Report object is
            ' passed in, for use as the detailed attachment.
            If Not SetReport() Then Exit Sub
            Report.Run()

            ' Reads the controls directly rather than through the public properties; the values
            ' are the same ones those properties return.
            CType(ReportSetup, Confirmation).EmailConfirmation(txtReservationID.Value, chkAttachDetailedConfirmation.Checked, Report, chkAttachICSFile.Checked,
                                                               cboEmailFormat.SelectedValue, cboEmailHeaderMessage.SelectedValue,
                                                               chkSuppressPricing.Checked, cboEmailFooterMessage.SelectedValue,
                                                               chkSuppressLocation.Checked, txtConfirmationTitle.Text,
                                                               chkToContact.Checked, chkToAltContact.Checked, chkToGroup.Checked,
                                                               chkToWebUser.Checked, chkCCContact.Checked, chkCCAltContact.Checked, chkCCGroup.Checked,
                                                               chkCCWebUser.Checked, chkAddReservationIdToFileName.Checked)

        Catch e As Exception
            ErrorHandler(e)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Builds the format choices as a two-column table (Description, ID) wrapped in a view. A lite
    ''' invoice gets three rows, Summary, Detail and (none); otherwise Mobile Friendly is added for
    ''' four.
    ''' </summary>
    Public Function EmailFormats() As DataView
        Dim objTable As New DataTable("Data")
        Dim objDataView As New DataView
        Dim objRow As DataRow

        objTable.Columns.Add("Description", Type.GetType("System.String"))
        objTable.Columns.Add("ID", Type.GetType("System.Int32"))

        objRow = objTable.NewRow()
        objRow(0) = "Summary"
        objRow(1) = ConfirmationEmailFormat.Summary
        objTable.Rows.Add(objRow)

        If Not CType(ReportSetup, Confirmation).LiteInvoice Then
            objRow = objTable.NewRow()
            objRow(0) = "Mobile Friendly"
            objRow(1) = ConfirmationEmailFormat.MobileFriendly
            objTable.Rows.Add(objRow)
        End If

        objRow = objTable.NewRow()
        objRow(0) = "Detail"
        objRow(1) = ConfirmationEmailFormat.Detailed
        objTable.Rows.Add(objRow)

        objRow = objTable.NewRow()
        objRow(0) = "(none)"
        objRow(1) = ConfirmationEmailFormat.NoneDetailed
        objTable.Rows.Add(objRow)

        objDataView.Table = objTable
        ' Rows display in Description order rather than insertion order; AllowNew and AllowDelete
        ' stop a bound control from adding or deleting rows.
        objDataView.Sort = "Description"
        objDataView.AllowNew = False
        objDataView.AllowDelete = False

        Return objDataView
    End Function


    ''' <summary>
    ''' Unchecks the option checkboxes that memorized settings may set; it does nothing while
    ''' _initializationComplete is False.
    ''' </summary>
    Private Sub ResetOptionCheckboxes()
        If _initializationComplete Then
            chkAlwaysDisplayTimeZone.Checked = False
            chkDisplayMessagesAsHTML.Checked = False
            chkPrintBRAllocation.Checked = False
            chkPrintBuildingNotes.Checked = False
            chkPrintCancel.Checked = False
            chkPrintCategorySubtotals.Checked = False
            chkPrintComments.Checked = False
            chkPrintFloor.Checked = False
            chkPrintPOAllocation.Checked = False
            chkPrintReminders.Checked = False
            chkPrintRoomNotes.Checked = False
            chkPrintRoomPhone.Checked = False
            chkPrintRoomType.Checked = False
            chkPrintSelectionNotes.Checked = False
            chkPrintUDFs.Checked = False
            chkServiceOrderDetailsOnly.Checked = False
            chkSuppressItemNotes.Checked = False
            chkSuppressItemSpecialInstructions.Checked = False
            chkSuppressItemSelections.Checked = False
            chkSuppressLocation.Checked = False
            chkSuppressLogo.Checked = False
            chkSuppressPricing.Checked = False
            chkSuppressResTime.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' The reset runs before the base load, so each checkbox starts unchecked before the memorized
    ''' settings are applied to it.
    ''' </summary>
    Protected Overrides Sub LoadMemorizedReport()
        ResetOptionCheckboxes()
        MyBase.LoadMemorizedReport()
    End Sub


    ''' <summary>
    ''' Fills the form with information specific to confirmations
    ''' </summary>
    Private Sub FillForm()
        ' All labels and lists are prepared before SetFields near the end, so the saved settings
        ' land on fully bound controls.
        Try
            chkPrintRoomPhone.Text = "Print " + Variables.TELLERASettings.RoomTitleSingular + " Phone:"
            chkPrintRoomNotes.Text = "Print " + Variables.TELLERASettings.RoomTitleSingular + " Notes:"
            chkPrintBuildingNotes.Text = "Print " + Variables.TELLERASettings.BuildingTitleSingular + " Notes:"
            chkPrintBRAllocation.Text = "Print " + Variables.TELLERASettings.BillingReferenceTitleSingular + " Allocation:"
            chkPrintPOAllocation.Text = "Print " + Variables.TELLERASettings.PONumberTitle + " Allocation:"
            chkPrintRoomType.Text = "Print " + Variables.TELLERASettings.RoomTitleSingular + " Type:"
            chkToContact.Text = Variables.TELLERASettings.FirstContactTitle
            chkToAltContact.Text = Variables.TELLERASettings.SecondContactTitle
            chkToGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            ' The CC labels copy the To labels, so they must be set after the To boxes are
            ' relabeled.
            chkCCGroup.Text = chkToGroup.Text
            chkCCAltContact.Text = chkToAltContact.Text
            chkCCContact.Text = chkToContact.Text

            ' Both web-user recipient boxes appear only when the WebAppReservationModule license
            ' key is present.
            chkToWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.WebAppReservationModule)
            chkCCWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.WebAppReservationModule)

            chkPrintBRAllocation.Visible = Variables.TELLERASettings.UseBillingReferenceAllocation
            chkPrintPOAllocation.Visible = Variables.TELLERASettings.UsePONumberAllocation
            mnuWordMerge.Visible = Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.WordMergeDocuments)
            ' Word merge is shown by license but clickable only when at least one merge document
            ' exists.
            mnuWordMerge.Enabled = (TELLERA.Common.List.WordMergeDocuments.Count > 0)

            ' The department defaults to the user's own. Only administrators, or users with
            ' AllowDepartmentSelection access, can change it.
            cboDepartment.DataSource = List.Departments()
            cboDepartment.SelectedValue = Variables.TELLERAUser.DepartmentID

            cboDepartment.Enabled = ((Variables.TELLERAUser.Type = UserType.Administrator) OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]))
            lblDepartment.Enabled = cboDepartment.Enabled

            ' A locked combo with no matching department is explicitly cleared rather than left
            ' holding an unmatched value.
            If Not cboDepartment.Enabled AndAlso cboDepartment.SelectedIndex = -1 Then
                cboDepartment.SelectNothing()
            End If

            'Enable and set the appropiate Tag property, otherwise, Load will overide the default selection
            If cboDepartment.Enabled Then cboDepartment.Tag = "DepartmentID"
            'Add disabled control for the disable button
            If Not cboDepartment.Enabled Then AddDisabledControl(cboDepartment)

            ' Each message combo gets the list from its own List.Messages(True) call.
            cboHeaderMessage.DataSource = List.Messages(True)
            cboFooterMessage.DataSource = List.Messages(True)
            cboPaperSize.DataSource = LocalList.PaperSizes(True)

            cboEmailHeaderMessage.DataSource = List.Messages(True)
            cboEmailFooterMessage.DataSource = List.Messages(True)
            cboEmailFormat.DataSource = EmailFormats()
            cboWebLinkDisplayType.DataSource = LocalList.WebLinkDisplayTypes()
            cboWebLinkMessage.DataSource = List.Messages(True)

            ' These defaults are set before SetFields, so saved settings can override them.
            cboEmailFormat.SelectedValue = ConfirmationEmailFormat.Summary
            cboWebLinkDisplayType.SelectedValue = WebLinkDisplayType.ServiceOrders

            ' Email is possible only when the system uses email and the user has Outlook, Lotus
            ' Notes or a non-empty SMTP server.
            btnEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty)

            ' Removing and re-adding leaves exactly one Email Options tab and puts it last in the
            ' tab order.
            If tabReportSetup.TabPages.Contains(tabEmailOptions) Then tabReportSetup.TabPages.Remove(tabEmailOptions)
            tabReportSetup.TabPages.Add(tabEmailOptions)

            ' The Web Options tab is kept only for FrontDeskOptions and WebAppOptions parents.
            Select Case CType(ReportSetup, Confirmation).ParentType
                Case ParentType.FrontDeskOptions, ParentType.WebAppOptions
                Case Else
                    If tabReportSetup.TabPages.Contains(tabWebOptions) Then tabReportSetup.TabPages.Remove(tabWebOptions)
            End Select

            tabReportSetup.SelectedTab = tabDateRange
            SetFields(Me, ReportSetup.Settings)

            ' A Legal selection, or any selection in settings-only mode, is left as loaded.
            If Not CType(ReportSetup, Confirmation).SettingsOnly AndAlso Not cboPaperSize.SelectedValue = PaperSize.Legal Then
                'Always default to the Users default paper size because the DataAccess doesn't save selctions for LegalPageSize
                cboPaperSize.SelectedValue = Variables.TELLERAUser.PaperSize
            End If

            ' Lite invoices are captioned "Invoice" and drop the title field, though Title still
            ' reads the hidden box.
            If CType(ReportSetup, Confirmation).LiteInvoice Then
                Me.Text = "Invoice"
                lblTitle.Visible = False
                txtConfirmationTitle.Visible = False
            End If

            ' Settings-only mode hides everything that selects or runs a reservation. OK and
            ' Cancel replace Preview and Close, and mnuSetups moves into the freed menu position.
            If CType(ReportSetup, Confirmation).SettingsOnly Then
                mnuOptions.Visible = False
                mnuSetups.Left = mnuOptions.Left
                lblReservationID.Visible = False
                txtReservationID.Visible = False
                lblBookingID.Visible = False
                txtBookingID.Visible = False
                lblStartingDate.Visible = False
                lblEndingDate.Visible = False
                calDateStart.Visible = False
                calDateEnd.Visible = False
                chkUseSpecificTimes.Visible = False
                pnlTimes.Visible = False
                btnEmail.Visible = False
                btnPrint.Visible = False
                btnClose.Text = "&Cancel"
                btnPrintPreview.Text = "&OK"
                mnuWordMerge.Visible = False

                If CType(ReportSetup, Confirmation).ParentType = ParentType.WebAppOptions Then
                    chkSuppressLogo.Visible = False
                End If

                If Not CType(ReportSetup, Confirmation).ParentType = ParentType.None Then
                    Me.Text = ReportSetup.ParentDescription + " - Confirmation Settings"
                Else
                    Me.Text = "Confirmation Settings"
                End If

                ' For system user settings, a web-app parent keeps the tab but hides the email
                ' panel; any other parent loses the Email Options tab entirely.
                If CType(ReportSetup, Confirmation).TELLERASystemUserSettings Then
                    Select Case CType(ReportSetup, Confirmation).ParentType
                        Case ParentType.WebAppOptions
                            pnlEmailOptions.Visible = False
                        Case Else
                            If tabReportSetup.TabPages.Contains(tabEmailOptions) Then
                                tabReportSetup.TabPages.Remove(tabEmailOptions)
                                tabReportSetup.SelectedTab = tabDateRange
                            End If
                    End Select
                End If
            End If

            If CType(ReportSetup, Confirmation).HideCopiesToPrint Then
                lblCopiesToPrint.Visible = False
                txtCopiesToPrint.Visible = False
            End If

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub


    ''' <summary>
    ''' Validates the required fields on the form
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        ' Collects every missing field before showing them together, calling SetSelectedField for
        ' each. It returns True only when no errors exist; shown errors or an exception fall
        ' through to the default False. SelectField runs on every exit.
        Try
            If cboDepartment.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add("Department is required.")
                SetSelectedField(tabDateRange, cboDepartment)
            End If

            ValidateBaseFields(objError)

            If cboHeaderMessage.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add("Header Message is required.")
                SetSelectedField(tabOptions, cboHeaderMessage)
            End If
            If cboFooterMessage.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add("Footer Message is required.")
                SetSelectedField(tabOptions, cboFooterMessage)
            End If

            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch e As Exception
            ErrorHandler(e)
        Finally
            SelectField()
        End Try
    End Function


    ''' <summary>
    ''' Selects all the tabs and fields on the form
    ''' </summary>
    Protected Overrides Sub SelectAllFilters()
        ' After the base selection, the tabs are rebuilt so Options comes last, followed by Email
        ' Options unless these are system user settings. Web Options is left removed.
        MyBase.SelectAllFilters()

        tabReportSetup.TabPages.Remove(tabEmailOptions)
        tabReportSetup.TabPages.Remove(tabWebOptions)
        tabReportSetup.TabPages.Remove(tabOptions)
        tabReportSetup.TabPages.Add(tabOptions)

        If Not CType(ReportSetup, Confirmation).TELLERASystemUserSettings Then
            tabReportSetup.TabPages.Add(tabEmailOptions)
        End If

        tabReportSetup.SelectedTab = tabDateRange
    End Sub


    ''' <summary>
    ''' Aligns the position of the forms controls
    ''' </summary>
    Protected Overrides Sub AlignControls()
        ' btnEmail is Nothing until InitializeComponent runs, which happens after the base
        ' constructor, so any alignment before then skips this step.
        MyBase.AlignControls()

        If Not btnEmail Is Nothing Then
            btnEmail.Top = btnClose.Top
            ' Places the Email button on the Close button's row, 4 pixels left of the copies
            ' label.
            btnEmail.Left = lblCopiesToPrint.Left - btnEmail.Width - 4
        End If
    End Sub


    ''' <summary>
    ''' Generate a Word Merge Document
    ''' </summary>
    Private Sub GenerateWordMergeDocument()

        ' SetReport must succeed before the picker opens. The picker is modal and owned by the MDI
        ' parent; only an OK result passes the chosen document and attachment options to the
        ' Confirmation.
        Try
            If Not SetReport() Then Exit Sub

            Dim objForm As New frmWordMergeDocumentPicker
            Try

                If objForm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                    DirectCast(ReportSetup, Confirmation).GenerateWordMergeDocument(objForm.WordMergeDocumentID, chkSuppressLocation.Checked, objForm.SaveAsAttachment, objForm.AttachmentTypeID)
                End If

            Finally
                ' Disposal is in its own Finally so the picker is released even when generation
                ' throws; the outer Catch then reports the error.
                objForm.Dispose()
                objForm = Nothing
            End Try

        Catch e As Exception
            ErrorHandler(e)
        End Try
    End Sub

#End Region


End Class
