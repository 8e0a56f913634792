' Base window for reviewing campus items to sync, where each button only forwards to an
' overridable method (UpdateItems, AssignItems, DoNotImportItems, BuildNewItems, UnsyncItems,
' SetItems) that is empty here, so derived forms do the real work. On load, FillForm sets the
' status filter to All, calls SetItems to fill the grid and then starts the sync-check timer. The
' grid's selection handler enables actions from the status of the selected rows and from whether
' the form is the buildings or rooms variant. Other code writes the SyncError flag, and the first
' timer tick reads it and closes the form when it is set.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Public Class frmSyncBase
    Inherits GenericForm

#Region "Properties"

    ''' <summary>
    ''' When True, Assign starts disabled in FillForm and stays disabled while no synced row is
    ''' selected, except in the buildings form, where the selection count decides instead.
    ''' </summary>
    Private blnUnassignable As Boolean
    ''' <summary>
    ''' Only SyncCheck reads this flag, and it has no getter, so outside code can only set it.
    ''' </summary>
    Private blnSyncError As Boolean
    ''' <summary>
    ''' Compared with TELLERASettings.BuildingLimit in the selection handler to decide whether
    ''' Create stays available in the buildings form.
    ''' </summary>
    Private intBuildingCount As Integer

    Public Property BuildingCount() As Integer
        Get
            Return intBuildingCount
        End Get

        Set(ByVal value As Integer)
            intBuildingCount = value
        End Set
    End Property

    Public Property Unassignable() As Boolean
        Get
            Return blnUnassignable
        End Get

        Set(ByVal value As Boolean)
            blnUnassignable = value
        End Set
    End Property

    Public WriteOnly Property SyncError() As Boolean
        Set(ByVal value As Boolean)
            blnSyncError = value
        End Set
    End Property

#End Region

#Region "Form Controls"

    ''' <summary>
    ''' SyncCheck turns the timer off before anything else, so this handler does its work once.
    ''' </summary>
    Private Sub tmrSyncCheck_Tick(sender As Object, e As System.EventArgs) Handles tmrSyncCheck.Tick
        SyncCheck()
    End Sub

    Private Sub frmSyncBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        UpdateItems()
    End Sub

    Private Sub btnAssign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        AssignItems()
    End Sub

    Private Sub btnDoNotImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDoNotImport.Click
        DoNotImportItems()
    End Sub

    Private Sub btnCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        BuildNewItems()
    End Sub

    Private Sub btnUnsync_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnsync.Click
        UnsyncItems()
    End Sub

    Private Sub dgvItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvItems.SelectionChanged
        Dim blnSynced As Boolean

        Try
            ' One selected row with either synced status is enough, so a mixed selection puts the
            ' form into unsync-only mode.
            For Each r As DataGridViewRow In dgvItems.SelectedRows
                If r.Cells("Status").Value = GetCampusStatus(CampusStatus.Synced) OrElse r.Cells("Status").Value = GetCampusStatus(CampusStatus.SyncedInTELLERA) Then
                    blnSynced = True
                End If
            Next

            ' With no selection or no synced rows, the import actions are offered and Unsync is
            ' off. Otherwise only Unsync is enabled.
            If dgvItems.RowSelected Is Nothing OrElse Not blnSynced Then

                btnUnsync.Enabled = False

                btnAssign.Enabled = Not blnUnassignable

                btnDoNotImport.Enabled = True

                If TypeOf Me Is frmSyncBuildings Then
                    ' Example: with a limit of 50, a count of 50 disables Create and a count of 49
                    ' enables it. A limit of 9999 never disables it.
                    If TELLERASettings.BuildingLimit <> 9999 AndAlso intBuildingCount >= TELLERASettings.BuildingLimit Then
                        btnCreate.Enabled = False
                    Else
                        btnCreate.Enabled = True
                    End If

                    ' This replaces the Unassignable result set above, so in the buildings form
                    ' Assign depends only on selecting at most one row.
                    btnAssign.Enabled = dgvItems.SelectedRows.Count <= 1
                Else
                    btnCreate.Enabled = True
                End If

                If TypeOf Me Is frmSyncRooms AndAlso dgvItems.SelectedRows.Count > 1 Then
                    btnAssign.Enabled = False
                End If
            Else
                btnAssign.Enabled = False
                btnCreate.Enabled = False
                btnDoNotImport.Enabled = False

                btnUnsync.Enabled = True
            End If
            ' This is set whatever the status, and the button becomes visible through
            ' Ctrl+Shift+R.
            btnGetSISID.Enabled = (dgvItems.SelectedRows.Count = 1)
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated
        ' An empty status choice falls back to All before the grid is refilled.
        If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
            cboStatus.SelectedValue = CampusStatus.All
        End If
        SetItems()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        dgvItems.SelectAll()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        dgvItems.ClearSelection()
    End Sub

    ''' <summary>
    ''' The grid's KeyDown is handled too, so the shortcut works while the grid has focus.
    ''' </summary>
    Private Sub frmSyncBase_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, dgvItems.KeyDown
        If e.Shift AndAlso e.Control AndAlso e.KeyCode = Keys.R Then
            btnGetSISID.Visible = True
        End If
    End Sub

    Private Sub btnGetSISID_Click(sender As System.Object, e As System.EventArgs) Handles btnGetSISID.Click
        GetSISID()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
        PrintList(Me.Text, dgvItems)
    End Sub
#End Region

#Region "Functions"

    Protected Overridable Sub FillForm()
        Try
            btnAssign.Enabled = Not blnUnassignable
            
            ' The filter is set before SetItems so the first fill uses All, and the timer is
            ' started last so the sync check comes after the grid is loaded.
            cboStatus.DataSource = TELLERA.Common.LocalList.CampusStatuses()
            cboStatus.SelectedValue = CampusStatus.All

            SetItems()

            tmrSyncCheck.Enabled = True
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Empty hooks, which derived forms override to do the work behind each button.
    ''' </summary>
    Protected Overridable Sub UpdateItems()

    End Sub

    Protected Overridable Sub AssignItems()

    End Sub

    Protected Overridable Sub DoNotImportItems()

    End Sub

    Protected Overridable Sub BuildNewItems()

    End Sub

    Protected Overridable Sub SetItems()

    End Sub

    Protected Overridable Sub UnsyncItems()

    End Sub

    Protected Overridable Sub GetSISID()
        Try
            Dim frmSISID As New frmSISID
            ' Reads the grid's selected row, and the button is enabled only when exactly one row
            ' is selected.
            frmSISID.SISID = dgvItems.RowSelected.Cells("SISID").Value
            frmSISID.ShowDialog(Me.MdiParent)
            ' ShowDialog does not dispose the form when it closes, so it is released here.
            frmSISID.Dispose()
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    Private Sub SyncCheck()
        Try
            ' Turning the timer off first makes this a one-time check and stops later ticks from
            ' running while the form closes.
            tmrSyncCheck.Enabled = False
            If blnSyncError Then
                Me.Close()
            End If
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

#End Region

End Class
