' Lists event types in a browse form built on the shared BrowseForm. SetObjects sets the object
' type, project and list label, while the list and report data are filtered by the active and
' inactive checkboxes. Editing and creating both place a new EventType in TELLERAObject and open
' frmEventTypeEdit on it. The row whose ID is 0 is handled specially: editing it sets None on the
' object, and deleting it is refused.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmEventTypeBrowse : Inherits TELLERA.Common.BaseObjects.BrowseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Data + Object Methods"
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        Me.TELLERAObject = New EventType
        Me.Project = BrowseProject.System
        Me.ListType = "Event Types"
    End Sub
    Protected Overrides Function GetListData() As DataView
        Return List.EventTypes(True, chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Function GetReportData() As DataView
        Return ReportData.EventTypes(Me.chkActive.Checked, Me.chkInactive.Checked)
    End Function
    Protected Overrides Function EditItem() As Boolean
        Try
            ' TELLERAObject is replaced before the base call, so each edit starts from a new
            ' EventType rather than one left by an earlier action.
            TELLERAObject = New EventType
            If MyBase.EditItem() Then
                'Base Editor will have returned True only if problematic
                '     as well as allowed, to set the object up for editing
                If dgvBrowse.RowSelected.Cells("ID").Value = 0 Then
                    ' None is set only for the ID 0 row, the same row that DeleteItems treats as
                    ' the system record.
                    CType(TELLERAObject, EventType).None = True
                End If
                OpenItem(New frmEventTypeEdit(CType(TELLERAObject, EventType)))
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function
    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New EventType
        OpenItem(New frmEventTypeEdit(CType(TELLERAObject, EventType)))
    End Sub
    Protected Overrides Sub DeleteItems()
        Try
            ' The wait cursor is set before the selection check, and Finally restores it even when
            ' Exit Sub leaves early.
            Cursor = Cursors.WaitCursor
            If ItemSelected() = False Then Exit Sub

            If dgvBrowse.RowSelected.Cells("ID").Value = 0 Then
                ' The base delete is never reached for this row, and ErrorHandler reports the
                ' exception.
                Throw New Exception("System Record cannot be deleted.", TELLERAException)
            Else
                MyBase.DeleteItems()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
