' Lists the system's registry parameters in a grid and lets the user open one for editing. Load
' picks which tabs are shown from the parent type and the license keys, and the first Activated
' event fills the list. FillListRegistry fetches rows through RegistryList and narrows them with a
' RowFilter built from the tab, licenses and area. It keeps that filter in strFilter so that
' SetFilter can add the search text on top. Editing loads a Registry for the selected key, and
' OpenRegistry shows frmRegistryEdit, updates the MDI parent's menu titles and refills the list.
' On closing, a reminder appears if parameters on the Virtual tab were changed.
Imports System.ComponentModel
Imports TELLERA.Common.Globals

Public Class frmRegistryBrowse

#Region " Class Level Variables "

    ''' <summary>
    ''' Parameter being edited. mnuEdit_Click sets it, OpenRegistry reads it, and each
    ''' FillListRegistry clears it.
    ''' </summary>
    Private objRegistry As Registry
    ''' <summary>
    ''' When True, the next FillListRegistry rebuilds the area combo from the fetched rows and then
    ''' resets this flag. Load and tab changes set it so the areas match the current tab.
    ''' </summary>
    Private blnResetAreas As Boolean
    ''' <summary>
    ''' Set by OpenRegistry when a parameter on the Virtual tab is saved with changes; read only
    ''' when the form closes.
    ''' </summary>
    Private blnClearCacheFlag As Boolean
    ''' <summary>
    ''' Parent scope from the three-argument constructor; the parameterless constructor leaves both
    ''' fields at their defaults, which list system-wide parameters.
    ''' </summary>
    Private intParentTypeID As Constants.ParentType
    Private intParentID As Integer
    ''' <summary>
    ''' RowFilter built by FillListRegistry before any search clause; SetFilter always starts from
    ''' it, so search terms never pile up.
    ''' </summary>
    Private strFilter As String
    ''' <summary>
    ''' Colour per KeyValue, kept because FillListRegistry blanks the text of colour cells, so
    ''' SetFilter cannot read the colour back from the grid.
    ''' </summary>
    Private gColorParameters As New List(Of ColorParameter)

#End Region

#Region " Event Handlers "

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRegistryBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' A Static local keeps its value between activations of this form, so the list is filled
        ' on the first activation only, not each time the form regains focus.
        Static blnActivated As Boolean

        Try
            If Not blnActivated Then
                blnActivated = True
                FillListRegistry()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmRegistryBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A kiosk or web-template parent sees only its own tab; otherwise the Kiosk and
            ' Virtual tabs stay only when licensed, and the all-applications tab opens first.
            Select Case intParentTypeID
                Case Constants.ParentType.VirtualURLType 'If this form is called by a virtual URL
                    Me.tabParameters.TabPages.Remove(Me.tabTELLERA)
                    Me.tabParameters.TabPages.Remove(Me.tabKiosk)
                    Me.tabParameters.SelectedTab = Me.tabVirtual
                Case Constants.ParentType.KioskParent
                    Me.tabParameters.TabPages.Remove(Me.tabTELLERA)
                    Me.tabParameters.TabPages.Remove(Me.tabVirtual)
                    Me.tabParameters.SelectedTab = Me.tabKiosk
                Case Else
                    If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_kiosk) Then
                        Me.tabParameters.TabPages.Remove(Me.tabKiosk)
                    End If
                    If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_virtual) Then
                        Me.tabParameters.TabPages.Remove(Me.tabVirtual)
                    End If
                    Me.tabParameters.SelectedTab = Me.tabAllApplications
            End Select

            ' Makes the first fill populate the area combo.
            blnResetAreas = True

            ' Attached only after tabs are removed and selected, so that setup does not trigger
            ' fills before the form is activated.
            AddHandler Me.tabParameters.SelectedIndexChanged, AddressOf Me.tabParameters_SelectedIndexChanged
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvRegistry.DoubleClick
        Try
            ' Shared by the Edit button and the grid double-click, so both need a selected row.
            If dgvRegistry.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' The fourth column's text is the key used both to load the parameter and to reselect
            ' its row after the refill.
            Dim strValue As String = CStr(dgvRegistry.RowSelected.Cells(3).Value)

            ' A nonzero parent ID scopes the Registry to that kiosk or web template; zero loads
            ' the system-wide value.
            If intParentID <> 0 Then
                objRegistry = New Registry(intParentID, intParentTypeID)
            Else
                objRegistry = New Registry
            End If
            objRegistry.Load(strValue)

            OpenRegistry()
            ' OpenRegistry refills the grid on OK, so the edited row is found again by its key.
            dgvRegistry.SelectItem(strValue)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            PrintList(Me.Text, dgvRegistry)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Cursor goes back to default whether or not printing throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tabParameters_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A different tab has a different set of areas, so the combo is rebuilt.
        blnResetAreas = True
        FillListRegistry()
    End Sub

    ''' <summary>
    ''' An area change refills without resetting areas, so the combo keeps its list and selection.
    ''' </summary>
    Private Sub cboArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboArea.SelectionChangeCommitted, cboArea.SelectedValueValidated
        FillListRegistry()
    End Sub

    Private Sub frmRegistryBrowse_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            ' The reminder shows at most once per form, however many parameters changed.
            If blnClearCacheFlag Then
                MessageBox.Show("Everyday User Application parameters have changed." & vbCrLf & vbCrLf & "In order to see these changes take effect, please clear the TELLERA Web App cache (via the Admin Functions menu), restart the TELLERA Mobile App, refresh the TELLERA Mobile App parameters (via the TELLERA Mobile API page), and/or restart Microsoft Outlook.", "Clear Cache", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Searching only re-filters the bound view; it does not query the database again.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub

#End Region

#Region " Procedures "

    ''' <summary>
    ''' Pairs a parameter key with the colour decoded from its stored integer.
    ''' </summary>
    Private Structure ColorParameter
        Public KeyValue As String
        Public Color As Color
    End Structure

    Public Sub New()

        ' designer
        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' Used for kiosk and web-template parameters; the fields are set here because Load and
    ''' RegistryList read them. Other parent types keep the designer caption.
    ''' </summary>
    Public Sub New(ByVal intParent As Integer, ByVal intParentType As Constants.ParentType, ByVal strDescription As String)

        ' designer
        Me.InitializeComponent()

        intParentID = intParent
        intParentTypeID = intParentType

        Select Case intParentTypeID
            Case Constants.ParentType.KioskParent
                Text = "Kiosk Parameters - " & strDescription
            Case Constants.ParentType.VirtualURLType
                Text = "Web Template Parameters - " & strDescription
        End Select
    End Sub

    Private Sub OpenRegistry()
        Dim objForm As frmRegistryEdit
        Try
            Cursor = Cursors.WaitCursor

            objForm = New frmRegistryEdit(objRegistry)
            ' Stays zero unless the key below is a label title; zero skips the menu update.
            Dim intLabelTextType As Constants.LabelTextType = CType(0, Constants.LabelTextType)

            Select Case objForm.ShowDialog(Me.MdiParent)

                Case DialogResult.OK
                    'If parameters on the virtual tab have changed, remind the user to clear the caches on close
                    If tabParameters.SelectedTab Is tabVirtual Then
                        If objForm.DataChanged Then
                            blnClearCacheFlag = True
                        End If
                    End If

                    ' Each title key maps to the LabelTextType the MDI parent uses for menu text;
                    ' note SubjectTitleSingular maps to LabelTextType.Subject.
                    Select Case objRegistry.KeyValue
                        Case "RoomTitleSingular" : intLabelTextType = Constants.LabelTextType.RoomTitleSingular

                            Dim objData As New DataAccessComponent
                            ' The title is cut to 23 characters before " Charge" is appended, then
                            ' quotes are doubled for the SQL literal. For example, "Room" becomes
                            ' "Room Charge", and a 30-character title keeps its first 23
                            ' characters.
                            If objRegistry.Text.Length > 23 Then
                                objData.Execute("UPDATE tblCategory SET Description = '" & objRegistry.Text.Substring(0, 23).Replace("'", "''") & " Charge' WHERE ID = 2147483647")
                            Else
                                objData.Execute("UPDATE tblCategory SET Description = '" & objRegistry.Text.Replace("'", "''") & " Charge' WHERE ID = 2147483647")
                            End If
                            objData.Dispose() : objData = Nothing

                        Case "RoomTitlePlural" : intLabelTextType = Constants.LabelTextType.RoomTitlePlural
                        Case "BuildingTitleSingular" : intLabelTextType = Constants.LabelTextType.BuildingTitleSingular
                        Case "BuildingTitlePlural" : intLabelTextType = Constants.LabelTextType.BuildingTitlePlural
                        Case "BillingReferenceTitle" : intLabelTextType = Constants.LabelTextType.BillingReferenceTitle
                        Case "BillingReferenceTitlePlural" : intLabelTextType = Constants.LabelTextType.BillingReferenceTitlePlural
                        Case "PONumberTitlePlural" : intLabelTextType = Constants.LabelTextType.PONumberTitlePlural
                        Case "GroupTitleSingular" : intLabelTextType = Constants.LabelTextType.GroupTitleSingular
                        Case "GroupTitlePlural" : intLabelTextType = Constants.LabelTextType.GroupTitlePlural
                        Case "SalesCategoryTitleSingular" : intLabelTextType = Constants.LabelTextType.SalesCategoryTitleSingular
                        Case "SalesCategoryTitlePlural" : intLabelTextType = Constants.LabelTextType.SalesCategoryTitlePlural
                        Case "ExternalReferenceTitle" : intLabelTextType = Constants.LabelTextType.ExternalReferenceTitle
                        Case "AreaTitlePlural" : intLabelTextType = Constants.LabelTextType.AreaTitlePlural
                        Case "AreaTitleSingular" : intLabelTextType = Constants.LabelTextType.AreaTitleSingular
                        Case "AcademicUnitTitleSingular" : intLabelTextType = Constants.LabelTextType.AcademicUnitTitleSingular
                        Case "AcademicUnitTitlePlural" : intLabelTextType = Constants.LabelTextType.AcademicUnitTitlePlural
                        Case "SubjectTitleSingular" : intLabelTextType = Constants.LabelTextType.Subject
                        Case "SubjectTitlePlural" : intLabelTextType = Constants.LabelTextType.SubjectTitlePlural
                        Case "DomainTitleSingular" : intLabelTextType = Constants.LabelTextType.DomainTitleSingular
                        Case "DomainTitlePlural" : intLabelTextType = Constants.LabelTextType.DomainTitlePlural
                        Case "PaymentTypeTitleSingular" : intLabelTextType = Constants.LabelTextType.PaymentTypeTitleSingular
                        Case "PaymentTypeTitlePlural" : intLabelTextType = Constants.LabelTextType.PaymentTypeTitlePlural
                    End Select

                    'Replace titles in the menus of the MDI parent
                    If intLabelTextType <> 0 Then

                        ' The parentheses around OldTextValue make Visual Basic pass a copy even
                        ' if the parameter is ByRef.
                        DirectCast(Me.MdiParent, BaseForm).ReplaceMenuText(intLabelTextType, (objForm.OldTextValue), objRegistry.Text)

                        ' The plural group title also drives the text of the parent's Groups
                        ' button.
                        If intLabelTextType = Constants.LabelTextType.GroupTitlePlural Then
                            DirectCast(Me.MdiParent, BaseForm).SetGroupsButtonText()
                        End If
                    End If

                    ' Refills only on OK; a cancelled dialog leaves the list as it was.
                    FillListRegistry()
            End Select

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            objForm.Dispose()
            objForm = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub FillListRegistry()
        Dim dview As DataView

        Try
            ' Drops the last edited parameter so it is not reused against a rebuilt list.
            objRegistry = Nothing

            ' With no area chosen, the first item is selected, so SelectedItem is set when read
            ' below.
            If cboArea.CheckValueSelected() = Constants.EMSIDNothing Then
                cboArea.SelectedIndex = 0
            End If

            ' Every clause below starts with AND, so the view returned must already carry a base
            ' RowFilter.
            dview = RegistryList()

            ' The core tab hides VEMS and Kiosk keys. With the virtual license it also hides
            ' MOBILE keys; without it, it hides VirtualURL instead.
            If tabParameters.SelectedTab Is tabTELLERA Then
                If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_virtual) Then
                    dview.RowFilter &= " AND SUBSTRING(KeyValue, 1, 4) <> 'VEMS' AND SUBSTRING(KeyValue, 1, 5) <> 'Kiosk' AND SUBSTRING(KeyValue, 1, 6) <> 'MOBILE'"
                Else
                    dview.RowFilter &= " AND SUBSTRING(KeyValue, 1, 4) <> 'VEMS' AND KeyValue <> 'VirtualURL' AND SUBSTRING(KeyValue, 1, 5) <> 'Kiosk'"
                End If
            ElseIf tabParameters.SelectedTab Is tabVirtual Then
                ' DataView SUBSTRING positions start at 1, so SUBSTRING(KeyValue, 1, 4) is the
                ' first four characters.
                dview.RowFilter &= " AND (SUBSTRING(KeyValue, 1, 4) = 'VEMS' OR SUBSTRING(KeyValue, 1, 6) = 'MOBILE')"
            ElseIf tabParameters.SelectedTab Is tabKiosk Then
                dview.RowFilter &= " AND SUBSTRING(KeyValue, 1, 5) = 'Kiosk'"
            End If
            ' The same key list appears negated here and positive for the all-applications tab, so
            ' each listed key shows on exactly one of the two. Adding a shared key means editing
            ' both lists.
            If tabParameters.SelectedTab Is tabTELLERA Then
                dview.RowFilter &= " AND KeyValue <> 'DefaultRoundingMethod' " & _
                    "AND KeyValue <> 'AllowExRefChg' " & _
                    "AND KeyValue <> 'LinkWebUsersToGroups' " & _
                    "AND KeyValue <> 'AreaTitleSingular' " & _
                    "AND KeyValue <> 'AreaTitlePlural' " & _
                    "AND KeyValue <> 'BillingReferenceTitle' " & _
                    "AND KeyValue <> 'BillingReferenceTitlePlural' " & _
                    "AND KeyValue <> 'BuildingTitleSingular' " & _
                    "AND KeyValue <> 'BuildingTitlePlural' " & _
                    "AND KeyValue <> 'ConfirmationGrandTotalTitle' " & _
                    "AND KeyValue <> 'ConfirmationSubtotalTitle' " & _
                    "AND KeyValue <> 'GroupTitleSingular' " & _
                    "AND KeyValue <> 'GroupTitlePlural' " & _
                    "AND KeyValue <> 'PONumberTitle' " & _
                    "AND KeyValue <> 'PONumberTitlePlural' " & _
                    "AND KeyValue <> 'RoomSizeTitle' " & _
                    "AND KeyValue <> 'RoomTitleSingular' " & _
                    "AND KeyValue <> 'RoomTitlePlural' " & _
                    "AND KeyValue <> 'KeepVideoConferenceBookingsTogether' " & _
                    "AND KeyValue <> 'MaxEventNameLength' " & _
                    "AND KeyValue <> 'UpdateBillingInfoOnGroupChg' " & _
                    "AND KeyValue <> 'UpdatePricingOnRoomChanges' " & _
                    "AND KeyValue <> 'VirtualURL' " & _
                    "AND KeyValue <> 'VirtualWebLinkHyperlinkText' " & _
                    "AND KeyValue <> 'AllowSystemCheckAccess'"
            ElseIf tabParameters.SelectedTab Is tabAllApplications Then
                dview.RowFilter &= " AND (KeyValue = 'DefaultRoundingMethod' " & _
                    "OR KeyValue = 'AllowExRefChg' " & _
                    "OR KeyValue = 'LinkWebUsersToGroups' " & _
                    "OR KeyValue = 'AreaTitleSingular' " & _
                    "OR KeyValue = 'AreaTitlePlural' " & _
                    "OR KeyValue = 'BillingReferenceTitle' " & _
                    "OR KeyValue = 'BillingReferenceTitlePlural' " & _
                    "OR KeyValue = 'BuildingTitleSingular' " & _
                    "OR KeyValue = 'BuildingTitlePlural' " & _
                    "OR KeyValue = 'ConfirmationGrandTotalTitle' " & _
                    "OR KeyValue = 'ConfirmationSubtotalTitle' " & _
                    "OR KeyValue = 'GroupTitleSingular' " & _
                    "OR KeyValue = 'GroupTitlePlural' " & _
                    "OR KeyValue = 'PONumberTitle' " & _
                    "OR KeyValue = 'PONumberTitlePlural' " & _
                    "OR KeyValue = 'RoomSizeTitle' " & _
                    "OR KeyValue = 'RoomTitleSingular' " & _
                    "OR KeyValue = 'RoomTitlePlural' " & _
                    "OR KeyValue = 'KeepVideoConferenceBookingsTogether' " & _
                    "OR KeyValue = 'MaxEventNameLength' " & _
                    "OR KeyValue = 'UpdateBillingInfoOnGroupChg' " & _
                    "OR KeyValue = 'UpdatePricingOnRoomChanges' " & _
                    "OR KeyValue = 'VirtualURL' " & _
                    "OR KeyValue = 'VirtualWebLinkHyperlinkText' " & _
                    "OR KeyValue = 'AllowSystemCheckAccess')"
            End If

            ' License filters from here on apply to every tab.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_academic) Then
                dview.RowFilter &= " AND SUBSTRING(KeyValue, 1, 3) <> 'AIU'"
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_campus) Then
                dview.RowFilter &= " AND Area <> 'Campus'"
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_resource) Then
                dview.RowFilter &= " AND Area <> 'Hoteling'"
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_floorplan) Then
                dview.RowFilter &= " AND Area <> 'Floor Plan'"
            End If

            ' The Exchange area stays visible with either the Exchange license or a lite trial.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_microsoft_exchange_integration) _
                AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.is_lite_trial) Then
                dview.RowFilter &= " AND Area <> 'Integration to Microsoft Exchange'"
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_google_g_suite_integration) Then
                dview.RowFilter &= " AND Area <> 'Integration to Google G Suite'"
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.mod_dynamic_reporting) Then
                dview.RowFilter &= " AND KeyValue <> 'SMTPSaveEmailAttachments'"
            End If

            ' Backup settings are listed only on SQL Express when SQLExpressUseOBBEVOSaUser is set.
            If Not DataAccessComponent.IsSQLExpress OrElse Not DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                dview.RowFilter &= " AND KeyValue <> 'BackupDirectory' AND KeyValue <> 'BackupKeepDays'"
            End If

            ' With a web user limit of zero, the unauthenticated-request key is hidden.
            If Variables.TELLERASettings.WebUserLimit = 0 Then
                dview.RowFilter &= " AND KeyValue <> 'Vems_AllowUnauthenticatedRequest'"
            End If

            ' The areas are built before the area clause is added, so the combo lists every area
            ' on the tab, not only the chosen one.
            If blnResetAreas Then
                blnResetAreas = False
                Functions.SetAreas(dview, cboArea)
            End If

            ' "(all)" adds no area clause; any other area name has its quotes doubled for the
            ' filter literal.
            If Not cboArea.SelectedItem.ToString() = "(all)" Then
                dview.RowFilter &= " AND Area = '" & cboArea.SelectedItem.ToString().Replace("'", "''") & "'"
            End If

            ' The grid stays hidden while it is rebound and resized.
            dgvRegistry.Visible = False

            ' Saved without the search clause; SetFilter adds that.
            strFilter = dview.RowFilter

            dgvRegistry.DataSource = dview

            ' The header shows the row count, e.g. "Area (42)".
            dgvRegistry.Columns(0).HeaderText = "Area (" & dgvRegistry.Rows.Count & ")"
            If Not dgvRegistry.ColumnsSaved Then
                dgvRegistry.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            dgvRegistry.Visible = True

            ' The password value is shown as asterisks of the same length, e.g. an 8-character
            ' value shows as "********".
            For Each row As DataGridViewRow In dgvRegistry.Rows
                If row.Cells("KeyValue").Value.ToString = "VEMS_EmailAccountPassword" Then
                    row.Cells("Value").Value = Space(row.Cells("Value").Value.ToString.Length).Replace(" ", "*")
                End If

                ' Colour parameters store an ARGB integer. It is painted as the cell background,
                ' recorded in gColorParameters, and the cell text is blanked.
                Select Case CType(row.Cells("Type").Value, Constants.RegistryType)
                    Case Constants.RegistryType.Color
                        gColorParameters.Add(New ColorParameter With {.KeyValue = row.Cells("KeyValue").Value.ToString, .Color = Color.FromArgb(CInt(row.Cells("Value").Value))})

                        row.Cells("Value").Style.BackColor = Color.FromArgb(CInt(row.Cells("Value").Value))
                        row.Cells("Value").Value = String.Empty
                End Select
            Next

            ' Edit and Print are usable only when the filters leave at least one row.
            btnEdit.Enabled = dgvRegistry.Rows.Count > 0
            btnPrint.Enabled = dgvRegistry.Rows.Count > 0

            ' Reapplies any search text already typed to the new list.
            SetFilter()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Function RegistryList() As DataView
        Dim data As New DataAccessComponent
        Dim params As System.Data.SqlClient.SqlParameterCollection = data.ParameterCollection()
        Dim dview As DataView
        ' Parent-scoped lists pass the parent ID and type to the procedure; other lists call it
        ' without parameters.
        Select Case Me.intParentTypeID
            Case Constants.ParentType.VirtualURLType, Constants.ParentType.KioskParent
                params.Add("@ParentID", SqlDbType.Int).Value = Me.intParentID
                params.Add("@ParentTypeID", SqlDbType.Int).Value = Me.intParentTypeID
                dview = data.Retrieve("tellera_ADM_Registry_List", "Area, Description", "Type <> 0", params)
            Case Else
                dview = data.Retrieve("tellera_ADM_Registry_List", "Area, Description", "Type <> 0")
        End Select

        ' The returned view is still used after the component that produced it is disposed.
        data.Dispose()
        data = Nothing

        Return dview
    End Function

    Private Sub SetFilter()

        Try
            ' If no DataView has been bound yet, dv is Nothing and the resulting error goes to
            ' ErrorHandler.
            Dim dv As DataView = DirectCast(dgvRegistry.DataSource, DataView)

            If Me.txtSearch.Text <> String.Empty Then
                ' The base filter is wrapped in parentheses so the search clause applies to all of
                ' it. Quotes are doubled and * splits the text into parts that must each appear.
                dv.RowFilter = "(" & strFilter & ")" & _
                    " AND " & LikeFilter("Description", Me.txtSearch.Text)
            Else
                ' An empty search restores exactly the base filter.
                dv.RowFilter = strFilter
            End If

            ' Changing RowFilter can rebuild grid rows and lose cell styles, so colour backgrounds
            ' are repainted by key from gColorParameters.
            For Each row As DataGridViewRow In dgvRegistry.Rows
                Select Case CType(row.Cells("Type").Value, Constants.RegistryType)
                    Case Constants.RegistryType.Color
                        For Each c As ColorParameter In gColorParameters
                            If c.KeyValue = row.Cells("KeyValue").Value.ToString Then
                                row.Cells("Value").Style.BackColor = c.Color
                            End If
                        Next
                End Select
            Next

            ' The count now reflects the rows left after the search.
            dgvRegistry.Columns(0).HeaderText = "Area (" & dgvRegistry.Rows.Count & ")"
            If Not dgvRegistry.ColumnsSaved Then
                dgvRegistry.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Leaves no row highlighted after the list changes.
            dgvRegistry.ClearSelection()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
