' Loads rows from one database table into an editable grid, lets the user add, change and delete
' them, and writes the changes back. GetData builds a SELECT from the checked row-limit menu item
' and the typed WHERE text. It fills a DataSet through an adapter and attaches a SqlCommandBuilder
' so the adapter can write changes back. SaveData pushes those changes and runs before each reload
' and when the Close button is used. Once a save has been attempted, closing the form writes a
' recovery log entry naming the user and the table.
Imports System.Data.SqlClient
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class frmRecoveryEditData
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Table name used in the query, the window caption and the log entry; set once in the
    ''' constructor.
    ''' </summary>
    Private strTable As String
    Private adpTable As SqlDataAdapter
    ''' <summary>
    ''' Generates the insert, update and delete commands from the adapter's SELECT; updates and
    ''' deletes need the result to include a primary or unique key column.
    ''' </summary>
    Private cmbTable As SqlCommandBuilder
    ''' <summary>
    ''' Stays Nothing until a load succeeds, and is reset to Nothing when a load fails, so SaveData
    ''' then does nothing.
    ''' </summary>
    Private dstTable As DataSet
    Private WithEvents dtbTable As DataTable
    ''' <summary>
    ''' Set before Update runs, so it stays True even if the update throws.
    ''' </summary>
    Private blnSaveData As Boolean


#End Region

    Public Sub New(ByVal strTableName As String, ByVal blnUseMasterDatabase As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A three-part name makes the queries hit the master database whatever database the
        ' connection defaults to.
        If blnUseMasterDatabase Then
            strTable = "TELLERA_Master.dbo." & strTableName
        Else
            strTable = strTableName
        End If
    End Sub


    Private Sub frmRecoveryEditData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub mnuNumberOfRecords_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu250.Click, mnu500.Click, mnu1000.Click, mnuUnlimited.Click
        Try
            ' The menu items behave as a radio group: the clicked item is checked and every other
            ' item is unchecked.
            CType(sender, MenuItem).Checked = True

            For Each mnuNumberOfRecords As MenuItem In ctxNumberOfRecords.MenuItems
                If mnuNumberOfRecords IsNot sender Then
                    mnuNumberOfRecords.Checked = False
                End If
            Next

            If mnu100.Checked Then
                lblNumberOfRecords.Text = "First 100 Records"
            ElseIf mnu250.Checked Then
                lblNumberOfRecords.Text = "First 250 Records"
            ElseIf mnu500.Checked Then
                lblNumberOfRecords.Text = "First 500 Records"
            ElseIf mnu1000.Checked Then
                lblNumberOfRecords.Text = "First 1000 Records"
            End If

            ' Unlimited sets no label text; the label is simply hidden.
            If mnuUnlimited.Checked Then
                lblNumberOfRecords.Visible = False
            Else
                lblNumberOfRecords.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnGetData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetData.Click
        GetData()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' If SaveData throws, the handler catches the error before Me.Close, so the form stays
            ' open with the edits intact.
            SaveData()
            If dstTable IsNot Nothing Then
                dstTable.Dispose()
                dstTable = Nothing
            End If
            If adpTable IsNot Nothing Then
                adpTable.Dispose()
                adpTable = Nothing
            End If
            If cmbTable IsNot Nothing Then
                cmbTable.Dispose()
                cmbTable = Nothing
            End If
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmRecoveryEditData_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' No log entry is written unless a save was attempted during this session.
            If blnSaveData Then
                Dim dacComponent As New TELLERA.Common.DataAccessComponent
                Dim prmColl As SqlParameterCollection

                prmColl = dacComponent.ParameterCollection()
                prmColl.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                prmColl.Add("@TableName", SqlDbType.NVarChar).Value = strTable
                dacComponent.Execute("tellera_SYS_RecoveryLog_Insert", prmColl)
                dacComponent.Dispose()
                prmColl = Nothing
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteRecords()
    End Sub

    Private Sub DeleteRecords()
        Try
            ' Deletion works on whole-row selection, so a selected cell alone does not count.
            If dgvTable.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Is it OK to delete the selected records?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' The selection is copied first because removing rows from the grid changes
            ' SelectedRows while it is being enumerated.
            Dim rowsToDelete As New List(Of DataGridViewRow)
            For Each Row As DataGridViewRow In dgvTable.SelectedRows
                rowsToDelete.Add(Row)
            Next

            For Each Row As DataGridViewRow In rowsToDelete
                ' Removing a bound row deletes it from the underlying table; the database sees the
                ' delete only at the next SaveData.
                dgvTable.Rows.Remove(Row)
            Next
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            dgvTable.ReadOnly = False
            dgvTable.RowHeadersVisible = True
            dgvTable.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvTable.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ' Rows added in the grid's new-row line become inserts on the next save.
            dgvTable.AllowUserToAddRows = True
            dgvTable.StandardTab = False

            Me.Text = "Recovery Edit Data (" & strTable & ")"

            ' Repeats the menu handler's label logic so the label matches whichever item starts
            ' checked.
            If mnu100.Checked Then
                lblNumberOfRecords.Text = "First 100 Records"
            ElseIf mnu250.Checked Then
                lblNumberOfRecords.Text = "First 250 Records"
            ElseIf mnu500.Checked Then
                lblNumberOfRecords.Text = "First 500 Records"
            ElseIf mnu1000.Checked Then
                lblNumberOfRecords.Text = "First 1000 Records"
            End If

            If mnuUnlimited.Checked Then
                lblNumberOfRecords.Visible = False
            Else
                lblNumberOfRecords.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GetData()
        Try
            ' If dgvTable contains a Datasource, save any changes made to values in the data grid view
            If dgvTable.DataSource IsNot Nothing Then
                SaveData()
            End If

            ' The grid is detached before a new adapter and builder replace the old ones.
            dgvTable.DataSource = Nothing
            adpTable = Nothing
            cmbTable = Nothing

            Dim DAC As TELLERA.Common.DataAccessComponent = New TELLERA.Common.DataAccessComponent()
            Dim strSQL As String = String.Empty
            Dim dvwLookup As DataView

            dstTable = New DataSet("Data")

            ' For example, with 250 checked and a WHERE text of "Id > 5", the query is "SELECT TOP
            ' 250 * FROM <table> WHERE Id > 5". If no item is checked, the query stays empty and
            ' the fill fails.
            If mnu100.Checked Then
                strSQL = "SELECT TOP 100 * FROM " & strTable
            ElseIf mnu250.Checked Then
                strSQL = "SELECT TOP 250 * FROM " & strTable
            ElseIf mnu500.Checked Then
                strSQL = "SELECT TOP 500 * FROM " & strTable
            ElseIf mnu1000.Checked Then
                strSQL = "SELECT TOP 1000 * FROM " & strTable
            ElseIf mnuUnlimited.Checked Then
                strSQL = "SELECT * FROM " & strTable
            End If

            ' The text is appended exactly as typed.
            If txtWhereClause.Text <> String.Empty Then
                strSQL = strSQL & " WHERE " & txtWhereClause.Text
            End If

            Try
                ' Any failure here is reported as an invalid WHERE clause, and clearing dstTable
                ' stops later saves from touching the failed load.
                adpTable = DAC.DataAdapter(strSQL)
                adpTable.Fill(dstTable, "Data")
                ' The builder is created after Fill, and SaveData's Update depends on it to supply
                ' its write commands.
                cmbTable = New SqlCommandBuilder(adpTable)
            Catch ex As Exception
                dstTable = Nothing
                txtWhereClause.Focus()
                Throw New Exception("Invalid WHERE Clause.", Variables.TELLERAException)
            End Try

            dtbTable = dstTable.Tables("Data")
            ' A DataView allowing new and deleted rows lets the grid add and remove rows.
            dvwLookup = New DataView()
            dvwLookup.Table = dtbTable
            dvwLookup.AllowNew = True
            dvwLookup.AllowDelete = True

            dgvTable.ColumnsVisible = dvwLookup.Table.Columns.Count
            dgvTable.DataSource = dvwLookup
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SaveData()
        If dstTable IsNot Nothing Then
            blnSaveData = True
            ' Update sends only rows marked added, modified or deleted, under the table name
            ' "Data" used when filling.
            adpTable.Update(dstTable, "Data")
        End If
    End Sub

End Class
