' Implements the group browser's item creation, reservation launch, printing, Excel export, group
' selection and button-state logic. NewGroupItem sends the New action to an add routine chosen by
' the selected detail tab. The print and export routines pass the IDs from GetGroupIDs as one
' @GroupList parameter to a stored procedure, then hand the result to a report through RunReport
' or to a grid through OutputToExcel. SelectGroup copies the focused result row into form-level
' variables and closes with DialogResult OK so a modal caller can read them. SetButtons reads the
' same focused row and the selected tab to decide which controls are visible and enabled.
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Reservations.Functions
Imports System.Data
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports TELLERA.AppFacade

Partial Public Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm
    ''' <summary>
    ''' Runs the add routine for whichever detail tab is showing; a tab not in this chain, such as
    ''' the properties tab, does nothing. Finally restores the cursor even when an add routine
    ''' throws.
    ''' </summary>
    Private Sub NewGroupItem()
        Try
            Cursor = Cursors.WaitCursor
            If tabGroups.SelectedTab Is tabContacts Then
                Call AddNewContact()
            ElseIf tabGroups.SelectedTab Is tabReminders Then
                Call AddNewReminder()
            ElseIf tabGroups.SelectedTab Is tabComments Then
                Call AddNewComment()
            ElseIf tabGroups.SelectedTab Is tabAttachments Then
                Call AddNewAttachment()
            ElseIf tabGroups.SelectedTab Is tabUserDefinedFields Then
                Call AddNewUDF()
            ElseIf tabGroups.SelectedTab Is tabReservations Then
                Call NewReservation()
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Passes a template ID of 0 to the wizard overload below.
    ''' </summary>
    Private Sub NewReservation()
        Call NewReservation(0)
    End Sub

    ''' <summary>
    ''' Loads the group in intGroupID, shows its alerts, opens the reservation wizard as an MDI
    ''' child and then closes this browser. For a tentative group the alerts are shown in a mode
    ''' whose Cancel result stops the wizard from opening; for any other status they are shown but
    ''' cannot stop it.
    ''' </summary>
    Private Sub NewReservation(intReservationWizardTemplateID As Integer)
        Try
            Cursor = Cursors.WaitCursor
            Dim oGroup As New Group()
            With oGroup
                Call .Load(intGroupID)
                If AlertsExist(intGroupID) = True Then
                    If .GroupStatusID = GroupStatus.Tentative Then
                        If DisplayAlerts(intGroupID, 0, 0, 0, 0, True) = System.Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    Else
                        Call DisplayAlerts(intGroupID)
                    End If
                End If

                ' The contact ID kept from the detail grid is used only when a row is selected on
                ' the contacts tab; otherwise the group's own ContactID replaces it. For example,
                ' with a reservation row selected on the reservations tab, intContactID becomes
                ' .ContactID.
                If dgvGroupItems.RowSelected Is Nothing OrElse tabGroups.SelectedTab IsNot tabContacts Then
                    intContactID = .ContactID
                End If
                Dim frm As New frmReservationWizard(oGroup, intContactID, intReservationWizardTemplateID)

                ' The wizard is shown and activated while this form is still attached to
                ' MdiParent; Close runs only after that, and Focus then moves focus to the wizard.
                frm.MdiParent = MdiParent
                frm.Show()
                CType(MdiParent, BaseForm).ActivateForm(frm)
                Call Close()
                frm.Focus()
            End With
        Catch ex As Exception
            Call ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected row's "Reservation ID" in a navigator through the MDI parent; a modal
    ''' browser skips this because the DirectCast needs an MDI parent.
    ''' </summary>
    Private Sub OpenReservation()
        Try
            If Me.Modal = False Then
                DirectCast(Me.MdiParent, BaseForm).NewNavigator(dgvGroupItems.RowSelected.Cells("Reservation ID").Value)
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#Region "Print Block"
    Private Sub PrintGroupList()
        Try
            ' TELLERAException marks this as a user message for ErrorHandler. Each print and
            ' export path refuses an empty result grid.
            If grdResults.DataSource Is Nothing OrElse gvData.RowCount = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            Else
                ' GetGroupIDs supplies the listed groups as one NVarChar value, so the report
                ' covers the whole result list rather than only the focused row.
                Dim da As New DataAccessComponent
                Dim sql As SqlParameterCollection = da.ParameterCollection
                sql.Add("@GroupList", SqlDbType.NVarChar).Value = GetGroupIDs()

                Dim rpt As New rptGroups
                With rpt
                    .ReportName = TELLERASettings.GroupTitlePlural
                    ' The same procedure feeds the export below, which passes "GroupName" as the
                    ' second argument where this report passes "GroupType, GroupName".
                    .DataSource = da.Retrieve("tellera_RPT_List_Groups", "GroupType, GroupName", sql)
                    Report = rpt
                    Call RunReport()
                End With
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the export grid from the group list procedure, applies column visibility and captions,
    ''' and sends gvExportData to Excel under the plural group title.
    ''' </summary>
    Private Sub ExportGroupList()
        Try
            If grdResults.DataSource Is Nothing OrElse gvData.RowCount = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            Else
                Dim da As New DataAccessComponent
                Dim sql As SqlParameterCollection = da.ParameterCollection
                sql.Add("@GroupList", SqlDbType.NVarChar).Value = GetGroupIDs()

                grdExport.DataSource = da.Retrieve("tellera_RPT_List_Groups", "GroupName", sql)

                Dim settings As New DXGridSettings
                ' Shows 17 columns and hides column index 11 of the procedure's result.
                settings.ColumnsVisible = 17
                settings.HiddenColumns.Add(11)
                ' Captions replace result column names with the site's configurable titles; for
                ' example GroupType becomes GroupTitleSingular plus " Type", and Phone and Fax
                ' become "Phone 1" and "Phone 2".
                settings.Captions.Add(New DXGridCaption("GroupType", TELLERASettings.GroupTitleSingular & " Type"))
                settings.Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
                settings.Captions.Add(New DXGridCaption("Phone", "Phone 1"))
                settings.Captions.Add(New DXGridCaption("Fax", "Phone 2"))
                settings.Captions.Add(New DXGridCaption("EmailAddress", "Email Address"))
                settings.Captions.Add(New DXGridCaption("RatePlan", "Pricing Plan"))
                settings.Captions.Add(New DXGridCaption("BillingReference", TELLERASettings.BillingReferenceTitleSingular))
                settings.Captions.Add(New DXGridCaption("Salesperson", TELLERASettings.SalespersonTitle))
                settings.Captions.Add(New DXGridCaption("EventCoordinator", TELLERASettings.EventCoordinatorTitle))
                settings.Captions.Add(New DXGridCaption("SalesCategory", TELLERASettings.SalesCategoryTitleSingular))
                settings.Captions.Add(New DXGridCaption("ExternalReference", TELLERASettings.ExternalReferenceTitle))

                ' The settings are applied to gvExportData before the output call so the workbook
                ' uses these captions and column choices.
                Call BaseObjects.Functions.SetGridView(gvExportData, settings)
                Call BaseObjects.Functions.OutputToExcel(gvExportData, TELLERASettings.GroupTitlePlural)
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the contact summary report for the listed groups, passing "GroupName, Contact" to
    ''' Retrieve, and titles it with the plural group title plus " (Contact Summary)".
    ''' </summary>
    Private Sub PrintGroupsContactSummary()
        Try
            If grdResults.DataSource Is Nothing OrElse gvData.RowCount = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            Else
                Dim da As New DataAccessComponent
                Dim sql As SqlParameterCollection = da.ParameterCollection
                sql.Add("@GroupList", SqlDbType.NVarChar).Value = GetGroupIDs()
                Dim rpt As New rptGroupsContactSummary
                With rpt
                    .ReportName = TELLERASettings.GroupTitlePlural & " (Contact Summary)"
                    .DataSource = da.Retrieve("tellera_RPT_List_Groups_ContactSummary", "GroupName, Contact", sql)
                    Report = rpt
                    Call RunReport()
                End With
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the status exceptions report for the listed groups, titled with the singular group
    ''' title plus " Status Exceptions".
    ''' </summary>
    Private Sub PrintGroupsStatusExceptions()
        Try
            If grdResults.DataSource Is Nothing OrElse gvData.RowCount = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            Else
                Dim da As New DataAccessComponent
                Dim sql As SqlParameterCollection = da.ParameterCollection
                sql.Add("@GroupList", SqlDbType.NVarChar).Value = GetGroupIDs()
                Dim rpt As New rptGroupsStatusExceptions
                With rpt
                    .ReportName = TELLERASettings.GroupTitleSingular & " Status Exceptions"
                    .DataSource = da.Retrieve("tellera_RPT_List_Groups_StatusExceptions", "GroupName", sql)
                    Report = rpt
                    Call RunReport()
                End With
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Import Block"
    ''' <summary>
    ''' Prints the import layout for groups. It needs no search results, so unlike the print
    ''' routines above it has no empty-grid check. The report's FormatType and its data both use
    ''' ImportFormatType.Groups.
    ''' </summary>
    Private Sub PrintImportFormat()
        Try
            Dim rptData As New rptImportFormat With {.FormatType = TELLERA.Common.Constants.ImportFormatType.Groups}
            rptData.DataSource = TELLERA.Common.Globals.Functions.ImportFormatData(TELLERA.Common.Constants.ImportFormatType.Groups)
            Report = rptData
            Call RunReport()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Used when the browser acts as a picker. The caller reads the form-level variables set here
    ''' after the form closes with DialogResult OK.
    ''' </summary>
    Private Sub SelectGroup()
        Try
            ' get the selected group
            Dim dr As DataRow = gvData.GetFocusedDataRow

            ' Rejects the case with no focused data row, with nothing selected, or with a grid
            ' grouping header as the first selected row, since a header row carries no group
            ' fields.
            If dr Is Nothing OrElse gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows()(0)) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                ' A contact highlighted in the detail grid wins. Otherwise, after a contact-name
                ' search, the result row's ContactID is used.
                If blnContactSelected Then
                    intContactID = dgvGroupItems.RowSelected.Cells("ID").Value
                Else
                    If intLastSearchMethod = GroupSearchMethod.ContactName Then
                        intContactID = dr("ContactID")
                    End If
                End If

                intGroupID = dr("ID")
                ' The group name column is named by the configurable group title, so it must match
                ' the header the results query produced.
                strGroupName = dr(TELLERASettings.GroupTitleSingular)
                ' Text columns go through Nz so DBNull becomes an empty string. The ID and flag
                ' columns are assigned directly, so a DBNull in them throws and reaches
                ' ErrorHandler.
                strPhone = Nz(dr("Phone 1"), String.Empty)
                strFax = Nz(dr("Phone 2"), String.Empty)
                strPhoneLabel = Nz(dr("Phone 1 Label"), String.Empty)
                strFaxLabel = Nz(dr("Phone 2 Label"), String.Empty)
                strEmailAddress = Nz(dr("Email Address"), String.Empty)
                intRatePlanID = dr("RatePlanID")
                strBillingReference = Nz(dr(TELLERASettings.BillingReferenceTitleSingular), String.Empty)
                strPONumber = Nz(dr(TELLERASettings.PONumberTitle), String.Empty)
                intEventCoordinatorID = dr("EventCoordID")
                intSalesCategoryID = dr("SalesCategoryID")
                intSalesRepID = dr("SalesRepID")
                intPayTypeID = dr("PayTypeID")
                blnVIP = dr("VIP")
                ' When no contact was chosen above, intContactID ends up as the row's
                ' DefaultContactID.
                If Not blnContactSelected AndAlso intLastSearchMethod <> GroupSearchMethod.ContactName Then
                    intContactID = dr("DefaultContactID")
                End If
                blnContactRequired = dr("ContactRequired")
                enumGroupStatus = CInt(dr("GroupStatusID"))

                ' Alerts are checked after the variables are filled. Cancelling a tentative
                ' group's alerts leaves the form open with no DialogResult set, while the
                ' variables above already hold this row's values.
                If AlertsExist(intGroupID) = True Then
                    If CInt(dr("GroupStatusID")) = GroupStatus.Tentative Then
                        If DisplayAlerts(intGroupID, 0, 0, 0, 0, True) = System.Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    Else
                        Call DisplayAlerts(intGroupID)
                    End If
                End If
                ' DialogResult is set before Close so the modal caller sees OK. The dvwGroups view
                ' is disposed after the close.
                DialogResult = Windows.Forms.DialogResult.OK
                Call Close()
                dvwGroups.Dispose()
                dvwGroups = Nothing
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every button and menu state from security rights, licence settings, modal mode,
    ''' the focused result row and the selected detail tab. The later tab-specific steps override
    ''' the general settings made above them.
    ''' </summary>
    Private Sub SetButtons()
        Try
            ' In hoteling wizard mode, New group depends on the reservation-create right rather
            ' than the group edit right.
            If blnHotelingWizard Then
                btnGroupNew.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.GroupReservationCreate)
            Else
                btnGroupNew.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups])
            End If

            btnViewAttachment.Visible = False
            btnContactMore.Visible = True

            ' Web users need the ESMS_Web licence and a limit above zero. Web administrators
            ' see this menu even without create rights, but Assign To Web Users always needs
            ' DefineEditWebUsers.
            mnuWebUser.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.ESMS_Web) AndAlso TELLERASettings.WebUserLimit > 0 AndAlso _
                (TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers]) OrElse TELLERAUser.Type = UserType.WebAdministrator)
            mnuAssignToWebUsers.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.ESMS_Web) AndAlso TELLERASettings.WebUserLimit > 0 AndAlso _
                                          TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers])
            ' The contact web user menu follows the group web user menu's visibility.
            mnuContactWebUser.Visible = mnuWebUser.Visible

            mnuContactWebUser.Enabled = True
            ' Email needs email turned on plus at least one mail route: Outlook, Lotus Notes or a
            ' non-empty SMTP server.
            mnuContactEmail.Enabled = (TELLERASettings.UseEmail AndAlso (TELLERAUser.UseOutlook OrElse TELLERAUser.UseLotusNotes OrElse TELLERAUser.SMTPServer <> String.Empty))

            btnGroupTools.Enabled = True

            ' get the selected group
            Dim dr As DataRow = gvData.GetFocusedDataRow
            ' Exactly one selected data row enables the row actions. Two selected rows, or one
            ' grouping header row, take the Else branch and disable them all.
            If gvData.SelectedRowsCount = 1 AndAlso gvData.IsGroupRow(gvData.GetSelectedRows()(0)) = False Then
                ' a single group is selected
                btnGroupOpen.Enabled = True
                btnGroupDelete.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups])
                ' New reservation needs a non-modal browser, a group that is not cancelled and
                ' whose Active value is not 0, and the reservation-create right.
                mnuNewReservation.Enabled = (Me.Modal = False AndAlso CInt(dr("GroupStatusID")) <> GroupStatus.Cancelled AndAlso Not (dr("Active") = 0) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.GroupReservationCreate))
                ' Select is offered only when the browser is modal. A cancelled group can be
                ' selected only when AllowBadGroupSelection is set.
                btnGroupSelect.Enabled = (Me.Modal AndAlso (CInt(dr("GroupStatusID")) <> GroupStatus.Cancelled OrElse AllowBadGroupSelection))
                mnuWebUser.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers]) AndAlso Not (CInt(dr("GroupStatusID")) = GroupStatus.Cancelled)
                mnuAssignToWebUsers.Enabled = mnuWebUser.Enabled
                ' Follows mnuNewContact.Enabled, which this method does not set.
                mnuContactCreateFromGroup.Enabled = mnuNewContact.Enabled
                btnGroupEmail.Enabled = (Not Me.Modal AndAlso TELLERASettings.UseEmail AndAlso (TELLERAUser.UseOutlook OrElse TELLERAUser.UseLotusNotes OrElse TELLERAUser.SMTPServer <> String.Empty))
            Else
                ' no row(s) are selected or a group row is selected
                btnGroupOpen.Enabled = False
                btnGroupDelete.Enabled = False
                mnuNewReservation.Enabled = False
                btnGroupSelect.Enabled = False
                mnuWebUser.Enabled = False
                mnuAssignToWebUsers.Enabled = False
                mnuContactCreateFromGroup.Enabled = False
                btnGroupEmail.Enabled = False
            End If

            ' The reservations tab relabels Edit and Delete as Open and Reassign, so other tabs
            ' restore the labels here.
            If tabGroups.SelectedTab IsNot tabReservations Then
                btnGroupItemEdit.Text = "&Edit"
                btnGroupItemDelete.Text = "&Delete"
            End If
            btnGroupItemNew.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups])

            ' disable the contact more button by default
            btnContactMore.Visible = False
            mnuSetDefault.Text = "&Set Default"
            ' Edit sits one pixel below New by default. In hoteling mode the reservations branch
            ' moves it up to New's position.
            btnGroupItemEdit.Top = btnGroupItemNew.Top + btnGroupItemNew.Height + 1


            If tabGroups.SelectedTab Is tabProperties Then
                btnGroupItemNew.Visible = False
                btnGroupItemEdit.Visible = False
                btnGroupItemDelete.Visible = False
                mnuContactWebUser.Enabled = False
                mnuContactEmail.Enabled = False

                btnContactMore.Top = btnGroupItemNew.Top
                btnContactMore.Visible = Not blnHotelingWizard
                btnContactMore.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups])
            ElseIf tabGroups.SelectedTab Is tabContacts Then
                btnGroupItemNew.Visible = Not blnHotelingWizard
                btnGroupItemEdit.Visible = Not blnHotelingWizard
                btnGroupItemDelete.Visible = Not blnHotelingWizard
                btnGroupItemEdit.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]))
                btnGroupItemDelete.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]))

                btnContactMore.Top = btnGroupItemDelete.Top + btnGroupItemDelete.Height + 1
                btnContactMore.Visible = Not blnHotelingWizard
                btnContactMore.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]) AndAlso dgvGroupItems.RowSelected.Cells("Active").Value <> 0)
            ElseIf tabGroups.SelectedTab Is tabReservations Then
                ' New reservation from this tab appears only for a non-modal, non-hoteling browser
                ' with a focused data row. Its enabled state copies mnuNewReservation.
                btnGroupItemNew.Visible = (Not Me.Modal AndAlso dr IsNot Nothing AndAlso Not gvData.IsGroupRow(gvData.GetSelectedRows()(0)) AndAlso Not blnHotelingWizard)
                btnGroupItemNew.Enabled = mnuNewReservation.Enabled

                btnGroupItemEdit.Visible = Not Me.Modal
                btnGroupItemEdit.Text = "&Open"
                btnGroupItemDelete.Text = "Re&assign"
                btnGroupItemEdit.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReservationBrowseEdit))

                ' When LockOccurringReservation is off and the user is not a web administrator,
                ' Reassign is blocked if any selected reservation's First Booking is at or before
                ' GetNowOffSet. A missing First Booking becomes 1/2/1900, which is always past, so
                ' it also blocks. Example: one selected reservation whose first booking was
                ' yesterday disables Reassign.
                Dim blnAllowRemove As Boolean = True
                If TELLERASettings.LockOccurringReservation = False AndAlso TELLERAUser.Type <> UserType.WebAdministrator Then
                    For Each oRow As DataGridViewRow In dgvGroupItems.SelectedRows
                        If Nz(oRow.Cells("First Booking").Value, #1/2/1900#) <= GetNowOffSet() Then
                            blnAllowRemove = False
                        End If
                    Next
                End If
                ' Even when no date blocks it, Reassign still needs the group-reservation-delete
                ' right.
                If blnAllowRemove = True Then
                    blnAllowRemove = TELLERAUser.SecurityAccess(SecurityProcess.GroupReservationDelete)
                End If
                btnGroupItemDelete.Enabled = blnAllowRemove

                ' In hoteling mode Reassign is hidden and Open moves up to New's position.
                If blnHotelingWizard Then
                    btnGroupItemEdit.Top = btnGroupItemNew.Top
                    btnGroupItemDelete.Visible = False
                Else
                    btnGroupItemDelete.Visible = True
                End If
            ElseIf (tabGroups.SelectedTab IsNot Nothing) Then
                btnGroupItemNew.Visible = Not blnHotelingWizard
                btnGroupItemEdit.Visible = Not blnHotelingWizard
                btnGroupItemDelete.Visible = Not blnHotelingWizard
                btnGroupItemEdit.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]))
                btnGroupItemDelete.Enabled = (dgvGroupItems.SelectedRows.Count > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]))

                ' The attachments tab shows the view button. btnContactMore is positioned and
                ' enabled, but its final Visible setting leaves it hidden.
                If tabGroups.SelectedTab Is tabAttachments Then
                    btnContactMore.Top = btnGroupItemDelete.Top + btnGroupItemDelete.Height + 1
                    btnViewAttachment.Visible = True
                    btnContactMore.Visible = Not blnHotelingWizard
                    btnContactMore.Visible = False
                    btnContactMore.Enabled = (dgvGroupItems.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditGroups]))

                    ' In hoteling mode New is hidden, so the view button takes New's position.
                    If blnHotelingWizard Then
                        btnViewAttachment.Top = btnGroupItemNew.Top
                    End If
                End If
            Else
                ' With no tab selected, all three item buttons are hidden.
                btnGroupItemNew.Visible = False
                btnGroupItemEdit.Visible = False
                btnGroupItemDelete.Visible = False
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

End Class
