' Lists academic user templates, filtered by the active and inactive checkboxes, and lets the user
' create, edit, delete or copy one. Each action works on a fresh User held in TELLERAObject and,
' except delete, opens it in frmUserNavigatorEdit. The selected row's ID is read from the cell at
' index dgvBrowse.ColumnsVisible.
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Public Class frmUserAcademicTemplateBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyTemplate()
    End Sub

#Region " Methods "

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        Me.TELLERAObject = New User
        Me.Project = BrowseProject.AcademicTemplate
        Me.ListType = "Academic User Templates"

    End Sub

    Protected Overrides Function GetListData() As DataView

        Return List.AcademicUserTemplates(False, chkActive.Checked, chkInactive.Checked)

    End Function

    Protected Overrides Function GetReportData() As DataView

        Return ReportData.UserAcademicTemplates(chkActive.Checked, chkInactive.Checked)

    End Function

    ''' <summary>
    ''' A new User is assigned first so no object from an earlier action is reused. The editor opens
    ''' only when the base EditItem returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New User
        If MyBase.EditItem() Then
            OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))
        End If

    End Function

    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New User
        CType(TELLERAObject, User).AcademicType = AcademicType.Template
        OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))

    End Sub

    Protected Overrides Sub DeleteItems()
        Try
            Me.Cursor = Cursors.WaitCursor
            If Not ItemSelected() Then Exit Sub
            Dim oUser As New User
            Dim dgvRow As DataGridViewRow = dgvBrowse.RowSelected
            ' The list is refilled only when Delete reports success. The Finally restores the
            ' cursor even after the early Exit Sub.
            If oUser.Delete(CType(dgvRow.Cells(dgvBrowse.ColumnsVisible).Value, Integer), "Academic User Template") Then FillList()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " CopyTemplate "

    Private Sub CopyTemplate()
        Try
            If Not ItemSelected() Then Exit Sub
            Me.TELLERAObject = New User
            ' The copy is built from the saved record. Its rooms are loaded and each room row's
            ' OriginalValue is zeroed, the ID is set to 0, Copy is flagged and the name is
            ' prefixed, so a template named Science opens as Copy of Science.
            Me.TELLERAObject.Load(CType(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value, Integer))
            CType(TELLERAObject, User).LoadRooms()
            Dim drv As DataRowView
            For Each drv In CType(TELLERAObject, User).Rooms
                drv.Item("OriginalValue") = 0
            Next
            TELLERAObject.ID = 0
            CType(TELLERAObject, User).Copy = True
            CType(TELLERAObject, User).UserName = "Copy of " + CType(TELLERAObject, User).UserName
            OpenItem(New frmUserNavigatorEdit(CType(TELLERAObject, User)))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " AlignControls "

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' The Nothing check covers calls made before btnCopy is created, and Copy is placed in the
        ' same column as New.
        If Not btnCopy Is Nothing Then btnCopy.Left = btnNew.Left
    End Sub

#End Region

End Class
