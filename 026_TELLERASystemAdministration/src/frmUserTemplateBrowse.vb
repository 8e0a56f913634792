' Browses user template records by overriding the BrowseForm hooks: which object type to use, how
' to fetch list and report data filtered by the active and inactive check boxes, and how to open,
' create or delete an item. Editing, creating and copying all end by handing a User object to
' frmUserNavigatorEdit through OpenItem. Copy loads the selected template with its rooms and
' clears its stored ID before opening it, so the editor gets a renamed duplicate.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals.Functions

Public Class frmUserTemplateBrowse
    Inherits BrowseForm

#Region " Code for new Browse form "

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        CopyTemplate()

    End Sub
    ''' <summary>
    ''' Sets the object type, project and list title that the base browse form works with.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New User
        Project = BrowseProject.SysAdmin
        ListType = "User Templates"

    End Sub
    ''' <summary>
    ''' The active and inactive check boxes together choose which templates are listed.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView

        Return Common.List.UserTemplates(False, chkActive.Checked, chkInactive.Checked)

    End Function
    Protected Overrides Function GetReportData() As DataView
        Return Common.ReportData.UserTemplates(chkActive.Checked, chkInactive.Checked)
    End Function
    Protected Overrides Function EditItem() As Boolean

        ' A fresh User is assigned before the base call, and the editor is opened only when
        ' MyBase.EditItem returns True.
        TELLERAObject = New User
        If MyBase.EditItem() Then
            OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))
        End If

    End Function
    Protected Overrides Sub NewItem()

        TELLERAObject = New User
        ' Setting the type before opening the editor makes the new record a template rather than
        ' an ordinary user.
        CType(TELLERAObject, User).Type = Common.Constants.UserType.UserTemplate
        OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))

    End Sub
    Protected Overrides Sub DeleteItems()

        Try
            Dim drv As DataGridViewRow

            Cursor = Cursors.WaitCursor

            ' Leaves when no row is selected; the Finally block still restores the cursor.
            If ItemSelected() = False Then Exit Sub

            Dim oUser As New User
            drv = dgvBrowse.RowSelected

            ' The cell at index ColumnsVisible is read as the record ID, and the list is refilled
            ' only when Delete returns True.
            If oUser.Delete(CType(drv.Cells(dgvBrowse.ColumnsVisible).Value, Integer), "User Template") Then
                FillList()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub CopyTemplate()

        Try

            If ItemSelected() = False Then Exit Sub

            TELLERAObject = New User
            MyBase.TELLERAObject.Load(CType(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value, Integer))

            ' Rooms must be loaded before the loop. Zeroing each room's OriginalValue, setting ID
            ' to 0 and setting Copy hands the editor the template's data with no stored ID. For
            ' example, a template named Clerk opens as Copy of Clerk.
            CType(TELLERAObject, User).LoadRooms()
            For Each drv As DataRowView In CType(TELLERAObject, User).Rooms
                drv.Item("OriginalValue") = 0
            Next
            TELLERAObject.ID = 0
            CType(TELLERAObject, User).Copy = True
            CType(TELLERAObject, User).UserName = "Copy of " & CType(TELLERAObject, User).UserName

            OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' When btnCopy is Nothing the step is skipped; otherwise Copy takes the left position of
        ' New.
        If btnCopy IsNot Nothing Then
            btnCopy.Left = btnNew.Left
        End If
    End Sub
#End Region

End Class
