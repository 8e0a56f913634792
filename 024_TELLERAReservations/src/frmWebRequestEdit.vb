' Displays one web request for review and lets the user set its status, link it to a reservation
' and add notes, while showing the request's dates, service categories, resources and question
' answers read-only. FillForm copies the WebRequest object into the controls, and SaveWebRequest
' writes back only status, reservation ID and notes, and only when DataChanged is set. Processing
' hands the saved request to the reservation wizard, or to the service-processing form, which open
' as MDI siblings. On closing, the form asks whichever dashboard or browse form opened it to
' refresh, and clears the MDI parent's ProcessingWebRequests flag.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class frmWebRequestEdit

    ''' <summary>
    ''' Opener forms registered through SetBrowseForm and SetDashboardForm;
    ''' frmWebRequestEdit_Closing reads them to ask the opener to refresh its list.
    ''' </summary>
    Private frmBrowse As frmWebRequestBrowse
    Private frmDashboard As frmDashboard

    ''' <summary>
    ''' Marks the request as processed against the given reservation and disables Process; clearing
    ''' DataChanged afterwards means these programmatic changes do not count as unsaved user edits.
    ''' </summary>
    Public WriteOnly Property ReservationID() As Integer
        Set(value As Integer)
            txtReservationID.Value = value
            cboStatus.SelectedValue = TELLERA.Common.Constants.WebRequestStatus.Processed
            btnProcess.Enabled = False
            Me.DataChanged = False
        End Set
    End Property

#Region "Overridden Methods"

    Public Sub New(ByVal objWebRequest As WebRequest)
        MyBase.New(objWebRequest)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' On OK, saves and closes only if the save succeeds, because SaveWebRequest(True) closes the
    ''' form itself and returns early on a validation failure; any other exit path closes without
    ''' saving.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()

        ' If we clicked OK, save all data first.

        If Me.OKClicked Then
            ' Moving focus onto OK takes it off the control being edited, so that control's
            ' validation runs before SaveWebRequest reads the control values.
            Me.btnOK.Focus()
            Me.SaveWebRequest(True)
        Else
            Me.Close()
        End If


    End Sub


#End Region

    Private Sub frmWebRequestEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.FillForm()

    End Sub

    ''' <summary>
    ''' Opens the selected row's question and answer in a modal detail dialog; cells 1 and 2 are the
    ''' columns FillForm titles "Web Question" and "Answer".
    ''' </summary>
    Private Sub dgvUDFs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvUDFs.DoubleClick

        Try
            If Me.dgvUDFs.RowSelected Is Nothing Then Exit Sub

            Dim frm As New frmWebQuestionDetail

            frm.Question = CStr(Me.dgvUDFs.RowSelected.Cells(1).Value)
            frm.Answer = CStr(Me.dgvUDFs.RowSelected.Cells(2).Value)

            frm.ShowDialog(MyBase.MdiParent)
            frm.Dispose()

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub


    Private Sub btnProcess_Click(sender As Object, e As EventArgs) Handles btnProcess.Click

        Me.ProcessWebRequest()

    End Sub


    ''' <summary>
    ''' Checks a typed reservation ID by loading it, and keeps Process enabled only while no
    ''' reservation is linked. Example: entering 1234 when no such reservation exists loads ID 0, so
    ''' the box is reset to 0 and force is set. A Processed status then falls back to Booked,
    ''' Process is re-enabled, and the field is reselected.
    ''' </summary>
    Private Sub txtReservationID_ValueValidated(ByVal sender As Object, e As EventArgs) Handles txtReservationID.ValueValidated

        Dim force As Boolean

        Try

            ' If the reservation ID has been set, make sure reservation ID is valid
            If Me.txtReservationID.Value <> 0 Then

                Dim objReservation As New Reservation
                objReservation.Load(CInt(Me.txtReservationID.Value))

                If objReservation.ID = 0 Then

                    ' Invalid reservation ID.
                    Me.txtReservationID.Value = 0
                    force = True
                Else
                    btnProcess.Enabled = False
                End If

            End If

            ' If reservationID cleared, set status to booked anyway
            If Me.txtReservationID.Value = 0 AndAlso Me.cboStatus.SelectedValue = TELLERA.Common.Constants.WebRequestStatus.Processed Then

                Me.cboStatus.SelectedValue = TELLERA.Common.Constants.WebRequestStatus.Booked

            End If

            Me.btnProcess.Enabled = (Me.txtReservationID.Value = 0)

            If force Then
                ' Select field and throw exception!
                SelectControl(Me.txtReservationID)
                ' The exception is thrown inside this method's own Try, so its Catch passes it to
                ' ErrorHandler, which is how the invalid-ID message reaches the user.
                Throw New Exception("Reservation ID is invalid.", Variables.TELLERAException)
            End If

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Only one opener is notified: a live dashboard takes precedence, and the browse form is
    ''' checked only when no usable dashboard is set. A hidden opener is not flagged.
    ''' </summary>
    Private Sub frmWebRequestEdit_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try

            If Not Me.frmDashboard Is Nothing AndAlso Not Me.frmDashboard.IsDisposed Then

                If Me.frmDashboard.Visible Then
                    Me.frmDashboard.RefreshWebRequests = True
                End If

            ElseIf Not Me.frmBrowse Is Nothing AndAlso Not Me.frmBrowse.IsDisposed Then

                If Me.frmBrowse.Visible Then
                    Me.frmBrowse.RefreshList = True
                End If

            End If

            If Not Me.MdiParent Is Nothing Then

                ' Assumes the MDI parent is a BaseForm; releases its ProcessingWebRequests flag
                ' whenever this form closes, whether or not anything was saved.
                CType(Me.MdiParent, BaseForm).ProcessingWebRequests = False

            End If

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try


    End Sub

    Private Sub dgvCategories_SelectionChanged(sender As Object, e As EventArgs) Handles dgvCategories.SelectionChanged

        Me.SetServiceOrderDetails()

    End Sub

    Private Sub btnProcessServices_Click(sender As Object, e As EventArgs) Handles btnProcessServices.Click

        Me.ProcessWebRequestDetails()

    End Sub

    Private Sub dgvResources_SelectionChanged(sender As Object, e As EventArgs) Handles dgvResources.SelectionChanged

        Try

            ' Notes for a resource are shown only when exactly one row is selected; zero or
            ' several selected rows hide the notes box and its label.
            If Me.dgvResources.SelectedRows.Count = 1 Then

                Me.lblResourceNotes.Visible = True
                Me.txtResourceNotes.Visible = True
                Me.txtResourceNotes.Text = CStr(Nz(Me.dgvResources.RowSelected.Cells("Notes").Value, String.Empty))

            Else

                Me.lblResourceNotes.Visible = False
                Me.txtResourceNotes.Visible = False


            End If

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged

        ' Static locals in an instance method persist per form instance, so the UDF rows are
        ' auto-sized only the first time the UDFs tab is shown, which avoids repeating the work on
        ' later tab switches.
        Static _ftabUDFLoaded As Boolean

        Try

            If Me.tabItem.SelectedTab Is Me.tabUDFs AndAlso Not _ftabUDFLoaded Then

                _ftabUDFLoaded = True
                Me.dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)


            End If

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

#Region "Overridden Methods"

    Protected Overrides Sub FillForm()

        Try

            ' turn the mouse into an hourglass
            Me.Cursor = Cursors.WaitCursor

            ' The base fill runs first, and the typed WebRequest fields are copied afterwards; the
            ' grid header counts are taken after each DataSource is bound, so they reflect the
            ' bound rows.
            MyBase.FillForm()

            Me.txtDateRequested.Text = Format(CType(Me.TELLERAObject, WebRequest).DateRequested, Variables.TELLERAUser.FormatDateTimeShort)
            Me.txtWebUser.Text = CType(Me.TELLERAObject, WebRequest).WebUser
            Me.txtGroupName.Text = CType(Me.TELLERAObject, WebRequest).GroupName
            Me.txtContact.Text = CType(Me.TELLERAObject, WebRequest).Contact
            Me.txtPhone.Text = CType(Me.TELLERAObject, WebRequest).Phone
            Me.txtFax.Text = CType(Me.TELLERAObject, WebRequest).Fax
            Me.txtEmailAddress.Text = CType(Me.TELLERAObject, WebRequest).EmailAddress
            Me.txtEventName.Text = CType(Me.TELLERAObject, WebRequest).EventName
            Me.txtStartTime.Text = Format(CType(Me.TELLERAObject, WebRequest).StartTime, Variables.TELLERAUser.FormatTime)
            Me.txtEndTime.Text = Format(CType(Me.TELLERAObject, WebRequest).EndTime, Variables.TELLERAUser.FormatTime)
            Me.txtEventType.Text = CType(Me.TELLERAObject, WebRequest).EventType
            Me.txtBuilding.Text = CType(Me.TELLERAObject, WebRequest).Building
            Me.txtRoom.Text = CType(Me.TELLERAObject, WebRequest).Room
            Me.txtSetupType.Text = CType(Me.TELLERAObject, WebRequest).SetupType
            Me.txtSetupCount.Text = CStr(CType(Me.TELLERAObject, WebRequest).SetupCount)

            Me.txtReservationID.Value = CType(Me.TELLERAObject, WebRequest).ReservationID
            Me.cboStatus.SelectedValue = CType(Me.TELLERAObject, WebRequest).StatusID
            Me.txtNotes.Text = CType(Me.TELLERAObject, WebRequest).Notes

            Me.dgvDates.DataSource = CType(Me.TELLERAObject, WebRequest).Dates
            Me.dgvDates.Columns(0).HeaderText = String.Concat("Dates (", CStr(Me.dgvDates.Rows.Count), ")")

            Me.dgvCategories.DataSource = CType(Me.TELLERAObject, WebRequest).ServiceOrders
            Me.dgvCategories.Columns(0).HeaderText = String.Concat("Categories (", CStr(Me.dgvCategories.Rows.Count), ")")

            Me.dgvUDFs.DataSource = CType(Me.TELLERAObject, WebRequest).UDFs

            TELLERA.Common.Controls.Functions.DisableSort(Me.dgvUDFs)

            Me.dgvUDFs.Columns(0).HeaderText = String.Concat("Sequence (", CStr(Me.dgvUDFs.Rows.Count), ")")

            Me.dgvUDFs.Columns(1).HeaderText = "Web Question"
            Me.dgvUDFs.Columns(2).HeaderText = "Answer"

            ' Auto-sizes the three UDF columns only when no saved column layout exists, so a
            ' user's saved widths are not overwritten.
            If Not Me.dgvUDFs.ColumnsSaved Then

                Me.dgvUDFs.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvUDFs.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvUDFs.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)

            End If

            Me.btnProcess.Enabled = (Me.txtReservationID.Value = 0)

            ' With no service orders, the Services tab is removed and Description is selected
            ' instead. With orders but no linked reservation, service processing stays disabled.
            ' Otherwise the view is briefly filtered to unprocessed orders. Example: 3 orders, 1
            ' unprocessed, gives a count of 1 and enables the button. The filter is then cleared
            ' so the grid shows all 3 again.
            If CType(Me.TELLERAObject, WebRequest).ServiceOrders.Count() = 0 AndAlso Me.tabItem.TabPages.Contains(Me.tabServices) Then
                Me.tabItem.TabPages.Remove(Me.tabServices)
                Me.tabItem.SelectedTab = Me.tabDescription
            ElseIf Me.txtReservationID.Value = 0 Then
                Me.btnProcessServices.Enabled = False
            Else
                CType(Me.TELLERAObject, WebRequest).ServiceOrders.RowFilter = "Processed Is Null"
                Me.btnProcessServices.Enabled = CType(Me.TELLERAObject, WebRequest).ServiceOrders.Count() > 0
                CType(Me.TELLERAObject, WebRequest).ServiceOrders.RowFilter = String.Empty
            End If

            ' Select the status combo.

            Me.SelectControl(Me.cboStatus)

            ' Bring the form to the top.

            Me.BringToFront()

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Forces the status to Booked and sets DataChanged so SaveWebRequest writes it even if the
    ''' user edited nothing; the form stays open (False) because the wizard still needs it.
    ''' </summary>
    Private Sub ProcessWebRequest()

        Try

            Me.cboStatus.SelectedValue = TELLERA.Common.Constants.WebRequestStatus.Booked
            Me.DataChanged = True

            ' A failed save stops here, before any controls are locked or the wizard is opened.
            If Not Me.SaveWebRequest(False) Then Exit Sub

            Me.DataChanged = False

            ' Need to close and cancel this dialog... Open the reservation wizard next...
            CType(Me.TELLERAObject, WebRequest).Load(CType(Me.TELLERAObject, WebRequest).ID)

            ' Status, reservation, notes and Cancel are locked while the wizard runs, so the
            ' request cannot be edited or the form cancelled out from under it.
            Me.cboStatus.Enabled = False
            Me.lblStatus.Enabled = False

            Me.txtReservationID.Enabled = False
            Me.lblReservation.Enabled = False

            Me.txtNotes.Enabled = False
            Me.lblNotes.Enabled = False

            Me.btnCancel.Enabled = False

            ' Registers this form on the request object before the wizard receives that object.
            CType(Me.TELLERAObject, WebRequest).SetWebRequestForm(Me)

            ' The wizard is shown modelessly in the same MDI parent, so this method returns
            ' immediately and this form stays open behind it.
            Dim frm As New frmReservationWizard(CType(Me.TELLERAObject, WebRequest))

            frm.MdiParent = Me.MdiParent
            frm.Show()

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Disables the button before opening the process-details form, so the same services cannot be
    ''' launched twice from this form.
    ''' </summary>
    Private Sub ProcessWebRequestDetails()

        Try

            Me.btnProcessServices.Enabled = False

            Dim frm As New frmWebRequestProcessDetails(CType(Me.TELLERAObject, WebRequest))

            frm.ProcessServicesOnly = True
            frm.MdiParent = Me.MdiParent
            frm.Show()

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when there is nothing to save or the save path completes, and closes the form
    ''' only when asked to. If an exception reaches the Catch, the function ends without an explicit
    ''' Return and so yields the Boolean default, False.
    ''' </summary>
    Private Function SaveWebRequest(ByVal blnCloseForm As Boolean) As Boolean

        Try

            ' turn the mouse into an hourglass
            Me.Cursor = Cursors.WaitCursor

            If Me.DataChanged Then

                ' Only these three values are editable on this form, so only they are copied back
                ' before saving.
                CType(Me.TELLERAObject, WebRequest).StatusID = CInt(Me.cboStatus.CheckValueSelected)
                CType(Me.TELLERAObject, WebRequest).ReservationID = CInt(Me.txtReservationID.Value)
                CType(Me.TELLERAObject, WebRequest).Notes = Me.txtNotes.Text

                ' Save the object to the database.

                If Not CType(Me.TELLERAObject, WebRequest).Save AndAlso Not CType(Me.TELLERAObject, WebRequest).Invalid Then

                    ' Entity is invalid. Turn on the error notifier on each invalid field
                    ' so the user knows what fields have invalid data.
                    ' Then exit the save. No need to clean up as the entity will
                    ' either try to be validated again, or will be actually saved, 
                    ' which will affect the form directly.

                    Call SelectField(Me, CType(Me.TELLERAObject, WebRequest).SelectedFieldName)
                    ' False tells ProcessWebRequest to stop, and it also keeps the form open when
                    ' called from SaveAndClose.
                    Return False

                End If

            End If

            If blnCloseForm Then Me.Close()

            Return True

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

            ' The cursor is restored in Finally so it resets on success, an early Return, or an
            ' exception.
            Me.Cursor = Cursors.Default

        End Try

    End Function

    Public Sub SetBrowseForm(ByRef frm As frmWebRequestBrowse)

        Me.frmBrowse = frm

    End Sub

    Public Sub SetDashboardForm(ByRef frm As frmDashboard)

        Me.frmDashboard = frm

    End Sub

    ''' <summary>
    ''' Shows what belongs to the selected service category. With no selection, the resource grid is
    ''' unbound and emptied. Otherwise the details are filtered to that category's ID from cell 3.
    ''' When cell 4 reads "NOT", the first filtered detail's notes replace the resource grid; any
    ''' other value binds the grid to the filtered details.
    ''' </summary>
    Private Sub SetServiceOrderDetails()

        Try

            If dgvCategories.RowSelected Is Nothing Then
                Me.dgvResources.DataSource = Nothing
                Me.pnlResources.Visible = True
                Me.txtServiceOrderDetailNotes.Visible = False
                Me.dgvResources.ClearSelection()
            Else
                CType(Me.TELLERAObject, WebRequest).ServiceOrderDetails.RowFilter = "WebRequestServiceOrderID = " & Me.dgvCategories.RowSelected.Cells(3).Value
                If dgvCategories.RowSelected.Cells(4).Value = "NOT" Then
                    Me.txtServiceOrderDetailNotes.Text = CStr(Nz(CType(Me.TELLERAObject, WebRequest).ServiceOrderDetails(0)("Notes"), String.Empty))
                    Me.pnlResources.Visible = False
                    Me.txtServiceOrderDetailNotes.Visible = True
                Else
                    dgvResources.DataSource = CType(Me.TELLERAObject, WebRequest).ServiceOrderDetails
                    Me.pnlResources.Visible = True
                    Me.txtServiceOrderDetailNotes.Visible = False
                    ' Clearing the selection makes the resource grid's SelectionChanged handler
                    ' hide the notes box until the user picks a row.
                    Me.dgvResources.ClearSelection()
                End If
            End If

        Catch ex As Exception

            ' An error occurred...
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub


    ''' <summary>
    ''' Uses the configured singular titles for the room, group and building labels; the building
    ''' label depends on the request's BuildingViewType, and a type not listed here keeps the base
    ''' label.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        lblRoom.Text = TELLERASettings.RoomTitleSingular & ":"
        lblGroupName.Text = TELLERASettings.GroupTitleSingular & ":"
        Select Case CType(Me.TELLERAObject, WebRequest).BuildingViewType
            Case TELLERA.Common.Constants.BuildingViewType.Building
                lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
            Case TELLERA.Common.Constants.BuildingViewType.View
                lblBuilding.Text = "View:"
            Case TELLERA.Common.Constants.BuildingViewType.Area
                lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
        End Select

    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        ' Binds the status combo to the web request status list, so cboStatus.SelectedValue can
        ' take the WebRequestStatus constants used elsewhere in this form.
        Me.cboStatus.DataSource = TELLERA.Common.LocalList.WebRequestStatuses(False)

    End Sub

End Class
