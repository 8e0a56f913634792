Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls

Public Class frmWebIntentBrowse
    Inherits BrowseForm


    Private maxIntents As Short = 5
    Private currentIntents As Short = 0


#Region "Form Events"

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click

        CopyWebIntent()

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

        SetFilter()

    End Sub


#End Region


#Region "Form Functions"

#Region "Base Funtionality Overrides"
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        'Set Project Objects
        TELLERAObject = New WebIntent
        Project = BrowseProject.Sessions
        ListType = "Intents"

        'Search Objects
        pnlSearch.Visible = True
        dgvBrowse.Top = pnlSearch.Top + pnlSearch.Height
        ' The grid moves down by the panel height and shrinks by the same amount, so its bottom
        ' edge stays where it was.
        dgvBrowse.Height = dgvBrowse.Height - pnlSearch.Height

        'Options
        dgvBrowse.ColumnsVisible = 2
        btnPrint.Visible = False
        HideViewOptions = True

    End Sub
    Protected Overrides Function GetListData() As System.Data.DataView

        'Get Intent List
        GetListData = List.WebIntents
        ' This count is refreshed each time the list data is loaded, and EnableButtons compares it
        ' with maxIntents.
        currentIntents = CShort(GetListData.Count)

    End Function

    Protected Overrides Sub NewItem()

        'New Intent
        TELLERAObject = New WebIntent
        OpenItem(New frmWebIntentEdit(CType(TELLERAObject, WebIntent)))

    End Sub
    Protected Overrides Function EditItem() As Boolean

        'Edit Intent
        TELLERAObject = New WebIntent
        If MyBase.EditItem(2) Then
            OpenItem(New frmWebIntentEdit(CType(TELLERAObject, WebIntent)))
        End If

    End Function
    Protected Overrides Sub OpenItem(frm As EditForm)

        'Show Edit/New form
        Try
            Me.Cursor = Cursors.WaitCursor
            If frm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                ' The ID is read before FillList so the saved intent can be selected again after
                ' the reload.
                Dim id As Integer = CType(TELLERAObject, WebIntent).IntentID
                FillList()
                dgvBrowse.SelectItem(id)
            End If
            ' ShowDialog does not dispose the form, so it is disposed here.
            frm.Dispose()
            frm = Nothing
        Catch err As Exception
            Functions.ErrorHandler(err)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Protected Overrides Sub DeleteItems()

        MyBase.DeleteItems(dgvBrowse.Columns("ID").Index)

    End Sub
    Protected Overrides Sub EnableButtons()

        'Called On Row Enter or Selection Changed

        MyBase.EnableButtons()

        'Limit the number of Intents
        If btnCopy IsNot Nothing AndAlso dgvBrowse IsNot Nothing Then
            ' New and Copy are enabled only below the limit, so with 5 intents both are disabled.
            ' Edit and Delete are not affected.
            Dim enabled As Boolean = currentIntents < maxIntents
            btnNew.Enabled = enabled
            btnCopy.Enabled = enabled
        Else
            Return
        End If

    End Sub


#End Region

#Region "Load Grid"

    Protected Overrides Sub FillList()

        'Fill Intents Object
        MyBase.FillList()

        'Set Grid Filter
        SetFilter()

    End Sub
    Private Sub SetFilter()

        Try

            'cast datasource to data view
            Dim dv As DataView = CType(dgvBrowse.DataSource, DataView)


            'If search has a value, set the filter
            If Not txtSearch.Text = String.Empty Then
                ' Quotes are doubled so a name like O'Brien stays inside the filter literal, and *
                ' is turned into % so users can type wildcards. For example, Bob's* gives
                ' IntentName LIKE '%Bob''s%' AND IntentName LIKE '%%'.
                dv.RowFilter = LikeFilter("IntentName", txtSearch.Text)
                dgvBrowse.Columns(0).HeaderText = "Intents (" & dgvBrowse.Rows.Count & ")"
            Else
                'else clear the filter
                dv.RowFilter = String.Empty
                ' With no filter, the header shows the count against the limit, for example
                ' "Intents (3/5)". With a filter it shows only the matching row count.
                dgvBrowse.Columns(0).HeaderText = "Intents (" & dgvBrowse.Rows.Count & "/" & maxIntents.ToString() & ")"
            End If

            If Not dgvBrowse.ColumnsSaved Then
                'resize the first column to fit in case the size changed
                dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'clear the current selection
            dgvBrowse.ClearSelection()

        Catch ex As Exception

            Functions.ErrorHandler(ex)


        End Try

    End Sub


    Private Sub CopyWebIntent()

        Try

            If Not ItemSelected() Then
                Return
            End If


            Dim exist As New WebIntent
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            ' The ID is read from the cell at index ColumnsVisible (2), the same index passed to
            ' MyBase.EditItem.
            exist.Load(CInt(row.Cells(dgvBrowse.ColumnsVisible).Value))

            'Create New Intent and copy fields
            TELLERAObject = New WebIntent
            ' The copy is not saved here. It is only stored if the edit form returns OK.
            DirectCast(TELLERAObject, WebIntent).IntentName = "Copy of " & exist.IntentName
            DirectCast(TELLERAObject, WebIntent).MenuSequence = exist.MenuSequence
            DirectCast(TELLERAObject, WebIntent).StartTime = exist.StartTime
            DirectCast(TELLERAObject, WebIntent).EndTime = exist.EndTime

            'Open Intent Form with copied data
            OpenItem(New frmWebIntentEdit(CType(TELLERAObject, WebIntent)))

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

#End Region


End Class
