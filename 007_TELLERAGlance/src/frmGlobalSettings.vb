' Shows global settings as a read-only-structure list: the rows come from the DRS_List_Settings
' procedure sorted by Area and then Global Setting, and creating, deleting and printing are
' hidden. Editing loads a GlobalSetting from the selected row's Setting cell and shows it modally
' in frmSettingEdit. After an OK, the list is refilled and the edited row is reselected. Each
' refill also resizes the columns and starts a one-shot timer that applies display values after
' the grid is populated. One shared Instance is reused until it is disposed.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmGlobalSettings
    Inherits BrowseForm

    Private Shared _instance As frmGlobalSettings

#Region " Instance "
    Public Shared ReadOnly Property Instance() As frmGlobalSettings
        Get
            ' Closing a form disposes it, so a disposed instance is replaced rather than reused.
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New frmGlobalSettings
            End If
            Return _instance
        End Get
    End Property
#End Region

#Region " Events "

    Private Sub tmrSetDisplayValues_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSetDisplayValues.Tick
        ' Disabling the timer first makes it fire once per FillList; otherwise SetDisplayValues
        ' would rerun on every interval.
        tmrSetDisplayValues.Enabled = False
        SetDisplayValues(dgvBrowse)
    End Sub

#End Region

#Region " Set Objects "
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New GlobalSetting
        Me.Project = BrowseProject.Configuration
        Me.ListType = "Global Settings"

        btnNew.Visible = False
        btnDelete.Visible = False

        btnPrint.Visible = False
        ' The grid identifies rows by the value in column index 3.
        dgvBrowse.IDColumn = 3
    End Sub
#End Region

#Region " Align Controls"
    Protected Overrides Sub AlignControls()

        ' Add any special alignment for controls here
        MyBase.AlignControls()

        If Not btnEdit Is Nothing Then
            ' With btnNew hidden, btnEdit takes over its vertical slot.
            btnEdit.Top = btnNew.Top
        End If

    End Sub
#End Region

    Protected Overrides Function GetListData() As DataView
        Return getSettings()
    End Function

    Protected Overloads Overrides Function EditItem() As Boolean
        ' We need to work with the correct object (Setting)
        Me.TELLERAObject = New GlobalSetting
        Dim row As DataGridViewRow = dgvBrowse.RowSelected
        If row IsNot Nothing Then
            ' The setting is loaded by the text in the row's Setting cell, not by the grid's ID
            ' column.
            CType(Me.TELLERAObject, GlobalSetting).Load(row.Cells("Setting").Value.ToString)
            OpenSetting()
        End If

    End Function
    Private Sub OpenSetting()
        Try
            Me.Cursor = Cursors.WaitCursor
            Using frmSetting As New frmSettingEdit(CType(Me.TELLERAObject, Setting))
            If frmSetting.ShowDialog(MdiParent) = System.Windows.Forms.DialogResult.OK Then
                ' Before you reload the list in case the object is a new one, remember it's RowId
                Dim strRowID As String = CType(Me.TELLERAObject, GlobalSetting).Instance
                FillList()
                ' Position the cursor on the row you have just edited.
                dgvBrowse.SelectItem(strRowID)
            End If
            End Using
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on both success and error, so the wait cursor is never left on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Sub NewItem()
        ' We need to work with the correct object (Setting)
        Me.TELLERAObject = New GlobalSetting
        OpenItem(New frmSettingEdit(CType(Me.TELLERAObject, Setting)))
    End Sub

    Protected Overrides Sub FillList()
        MyBase.FillList()
        ' The row count goes into the header, so 12 settings show as "Area (12)".
        Me.dgvBrowse.Columns(0).HeaderText = "Area (" & Me.dgvBrowse.RowCount & ")"
        Me.dgvBrowse.Columns(0).MinimumWidth = 100
        Me.dgvBrowse.Columns(1).Visible = True
        Me.dgvBrowse.Columns(1).MinimumWidth = 100
        Me.dgvBrowse.Columns(1).Width = 100
        Me.dgvBrowse.Columns(2).Visible = True
        Me.dgvBrowse.Columns(2).MinimumWidth = 100
        Me.dgvBrowse.Columns(2).Width = 100
        ' Starting the timer here defers SetDisplayValues until after the refill returns.
        tmrSetDisplayValues.Enabled = True
    End Sub

    Private Function getSettings() As DataView
        Dim da As New DataAccessComponent
        Dim dv As DataView
        dv = da.Retrieve("DRS_List_Settings", "Area, [Global Setting]")
        ' Only the returned DataView is kept once the data access object is disposed.
        da.Dispose()
        Return dv
    End Function

End Class
