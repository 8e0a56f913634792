' Event handlers for the group navigator form, most of which pass a button, menu, tree or grid
' event straight to one of the form's routines. Loading the form fills it, and selecting a tree
' node calls SelectNode. The grid's selection handler decides whether reservations can be
' reassigned, reading treSelectedNode. Moving a grid column sets blnSaveGridView, and closing the
' form saves the grid layout only when that flag is set and intPreviousListType names a list type.
' The constructor loads the group by ID before any of these events can fire.
Imports DevExpress.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmGroupNavigator
    Inherits GenericForm

#Region "Form Level Object Variables"

#End Region

#Region "Properties"
    Public Property InitialNode As GroupNavigatorDefaultSelection
#End Region

    Private Sub frmGroupNavigator_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillForm()
    End Sub

    Private Sub treNavigator_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles treNavigator.AfterSelect
        SelectNode()
    End Sub

    ''' <summary>
    ''' The Visible check means the list is reloaded only when the checkbox is shown, so changing
    ''' its value while it is hidden does nothing.
    ''' </summary>
    Private Sub chkShowInactive_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowInactive.CheckedChanged
        Try
            If chkShowInactive.Visible Then
                RefreshList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached at runtime. It saves
    ''' the choice on TELLERAUser and sets blnReservationsUpdated before reloading the list.
    ''' </summary>
    Private Sub chkShowOldReservations_CheckedChanged(sender As Object, e As EventArgs)
        TELLERAUser.GroupBrowseShowOldReservations = chkShowOldReservations.Checked
        Me.blnReservationsUpdated = True
        RefreshList()
    End Sub

    Private Sub btnParentNew_Click(sender As Object, e As EventArgs) Handles btnParentNew.Click
        NewParent()
    End Sub

    ''' <summary>
    ''' The Edit button and a double-click on the grid both call EditParent.
    ''' </summary>
    Private Sub btnParentEdit_Click(sender As Object, e As EventArgs) Handles btnParentEdit.Click, gvParentList.DoubleClick
        EditParent()
    End Sub
    ''' <summary>
    ''' The reassign button is only updated while the selected tree node is a GroupReservationNode;
    ''' for any other node it keeps its current state.
    ''' </summary>
    Private Sub gvParentList_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles gvParentList.SelectionChanged
        Try
            If Not Me.treSelectedNode Is Nothing Then
                If TypeOf Me.treSelectedNode Is GroupReservationNode Then
                    Dim blnAllowEdit As Boolean = True
                    ' The lock applies only when the setting is on and the user is not an
                    ' Administrator; administrators skip the row check.
                    If TELLERASettings.LockOccurringReservation Then

                        'Do not let the user reassign any reservations if one or more are occurring, or have occurred (OCCASSGN)
                        If Not TELLERAUser.Type = UserType.Administrator Then
                            ' Group rows and invalid row handles are skipped, so only real
                            ' reservation rows are checked.
                            For Each intRow As Integer In Me.gvParentList.GetSelectedRows
                                If Not Me.gvParentList.IsGroupRow(intRow) AndAlso Me.gvParentList.IsValidRowHandle(intRow) Then
                                    ' One selected row whose First Booking is at or before now
                                    ' disables reassignment. For example, if three rows are
                                    ' selected and one started yesterday, blnAllowEdit becomes
                                    ' False.
                                    If Nz(Me.gvParentList.GetRowCellDisplayText(intRow, "First Booking"), #1/1/1900#) <= Date.Now Then
                                        blnAllowEdit = False
                                    End If
                                End If
                            Next
                        End If
                    End If

                    ' A selection that passes the date check still needs the
                    ' AssignReservationToGroup security right, and the form must not be shown
                    ' modally.
                    If blnAllowEdit Then blnAllowEdit = TELLERAUser.SecurityAccess(SecurityProcess.AssignReservationToGroup) AndAlso Not Me.Modal
                    Me.btnReassignReservations.Enabled = blnAllowEdit
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnParentDelete_Click(sender As Object, e As EventArgs) Handles btnParentDelete.Click
        DeleteParent()
    End Sub

    Private Sub btnTools_Click(sender As Object, e As EventArgs) Handles btnTools.Click
        ' The tools menu opens just below the button, in pnlParentControls coordinates.
        Me.ctxTools.Show(Me.pnlParentControls, New Point(Me.btnTools.Left, Me.btnTools.Top + Me.btnTools.Height))
    End Sub
    Private Sub btnOpenReservation_Click(sender As Object, e As EventArgs) Handles btnOpenReservation.Click
        OpenReservation()
    End Sub
    Private Sub btnReassignReservations_Click(sender As Object, e As EventArgs) Handles btnReassignReservations.Click
        ReassignReservations()
    End Sub
    Private Sub mnuCreateContactFromGroup_Click(sender As Object, e As EventArgs) Handles mnuCreateContactFromGroup.Click
        CreateContactFromGroup()
    End Sub
    Private Sub mnuCreateWebUserFromContact_Click(sender As Object, e As EventArgs) Handles mnuCreateWebUserFromContact.Click
        CreateWebUserFromContact()
    End Sub
    Private Sub mnuCreateWebUserFromGroup_Click(sender As Object, e As EventArgs) Handles mnuCreateWebUserFromGroup.Click
        CreateWebUserFromGroup()
    End Sub
    Private Sub btnSetDefault_Click(sender As Object, e As EventArgs) Handles btnSetDefault.Click
        SetDefault()

    End Sub
    Private Sub btnContactEmail_Click(sender As Object, e As EventArgs) Handles btnContactEmail.Click
        EmailContact()
    End Sub
    Private Sub btnGroupEmail_Click(sender As Object, e As EventArgs) Handles btnGroupEmail.Click
        EmailGroup()
    End Sub
    ''' <summary>
    ''' This has no Handles clause either. It marks the layout as changed so that FormClosing will
    ''' save it.
    ''' </summary>
    Private Sub gvParentList_ColumnPositionChanged(sender As Object, e As EventArgs)
        Me.blnSaveGridView = True
    End Sub

    Private Sub frmGroupNavigator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Nothing is saved when no list type was ever shown or the columns were never moved.
            If Not Me.intPreviousListType = GroupBrowseListType.None AndAlso blnSaveGridView Then
                TELLERAGridSettings.Save(Me, Me.gvParentList, String.Empty, Me.intPreviousListType, CategoryType.None)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub DefaultSelectionOnOpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefaultSelectionOnOpenToolStripMenuItem.Click
        SetDefaultSelection()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnViewAttachment_Click(sender As Object, e As EventArgs) Handles btnViewAttachment.Click
        ViewAttachment()
    End Sub

#Region "Constructors"
    ''' <summary>
    ''' The group is loaded here, before the Load event calls FillForm.
    ''' </summary>
    Public Sub New(intGroupID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.objGroup = New Group()
        Me.objGroup.Load(intGroupID)
    End Sub

#End Region

End Class
