' Lists every session row in sTask, with the caller's own session marked by a trailing " *", and
' lets the operator end selected sessions or email their users. Load builds the grid through
' SetUserList and then derives the remaining-seat count from the grid's row count, so the count
' must always be refreshed after the grid. LogOut deletes the selected session rows and sets
' blnRetry, which btnClose turns into DialogResult.OK so the caller knows seats may have been
' freed.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports Variables = TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Windows.Forms

Public Class frmActiveUsers

#Region " Fields "
    ''' <summary>
    ''' Becomes True after a logout run reaches its end without an exception, and stays True for the
    ''' life of the form.
    ''' </summary>
    Private blnRetry As Boolean
#End Region

#Region " Line Handlers "
    Private Sub btnLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogout.Click
        ' The button is disabled while the deletes run so that repeated clicks cannot start a
        ' second pass over the same selection.
        btnLogout.Enabled = False
        LogOut()
        btnLogout.Enabled = True
        ' Runs after LogOut because LogOut rebuilds the grid, and the count is read from the
        ' grid's rows.
        UpdateUsersRemainingCount()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            btnClose.Enabled = True
            ' OK tells the caller that at least one logout finished, and Cancel tells it that
            ' nothing changed.
            If blnRetry Then
                Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.Cancel
            End If
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmActiveUsers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dgvUsers.DateFormat = DateTimeFormatInfo.CurrentInfo.ShortDatePattern & " " & DateTimeFormatInfo.CurrentInfo.ShortTimePattern
            Me.hlpHelpProvider.HelpNamespace = Variables.TELLERASettings.HelpProviderNamespace
            lblUserCountLimit.Text = Variables.TELLERASettings.UserLimit
            SetUserList()
            UpdateUsersRemainingCount()
            ' Email is offered only if the settings allow it and the current user has Outlook,
            ' Lotus Notes or a non-empty SMTP server.
            btnEmail.Enabled = (Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        Try
            If dgvUsers.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            Dim strTo As String = String.Empty
            Dim blnAllEmailExists As Boolean = True
            For Each dgvRow As DataGridViewRow In dgvUsers.SelectedRows
                ' A null or empty address clears the all-present flag and adds nothing. For
                ' example, rows "a@x", null and "c@x" build "a@x;c@x;", which becomes "a@x;c@x"
                ' after the trim, and the user is then asked to confirm.
                If IsNull(dgvRow.Cells("EmailAddress").Value) = False AndAlso dgvRow.Cells("EmailAddress").Value.ToString.Length > 0 Then
                    strTo &= dgvRow.Cells("EmailAddress").Value & ";"
                Else
                    blnAllEmailExists = False
                End If
            Next

            strTo = strTo.TrimEnd(";"c)

            If strTo = String.Empty Then
                MessageBox.Show("No email addresses exist for the selected Users.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ElseIf blnAllEmailExists OrElse MessageBox.Show("One or more selected Users does not have an email address. Is it OK to continue?", "Missing Email Address", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                CType(Me.MdiParent, BaseForm).OpenEmail(strTo)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Methods "
    Private Sub LogOut()
        Dim dacData As New DataAccessComponent
        Try
            If dgvUsers.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' Leaving the Try still runs Finally, so the connection flag is reset and the
                ' component is disposed.
                Exit Try
            End If

            ' Keeps one connection open across the per-row deletes. Finally resets the flag, so an
            ' exception in the middle does not leave it set.
            DataAccessComponent.PersistConnection = True

            For Each dgvRow As DataGridViewRow In dgvUsers.SelectedRows
                ' Column index 3 is Task.ID, the fourth column in SetUserList's SELECT.
                dacData.Execute("DELETE FROM sTask WHERE ID = " & dgvRow.Cells(3).Value)
            Next

            DataAccessComponent.PersistConnection = False
            SetUserList()
            blnRetry = True

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            DataAccessComponent.PersistConnection = False
            dacData.Dispose()
            dacData = Nothing
        End Try
    End Sub

    Private Sub SetUserList()
        Dim dacData As New DataAccessComponent
        Dim sqlSelect As String
        Dim dvResults As New DataView
        Dim sqlParams As New List(Of SqlParameter)
        Try
            Me.Cursor = Cursors.WaitCursor
            dgvUsers.Clear()
            If Variables.TELLERAUser Is Nothing Then
                sqlSelect = "SELECT Task.UserName AS [User], "
            Else
                sqlSelect = "SELECT CASE WHEN Task.ID = @TaskID THEN Task.UserName + ' *' ELSE Task.UserName END AS [User], "
                sqlParams.Add(New SqlParameter With {.ParameterName = "@TaskID", .Value = Variables.TELLERAUser.TaskID})
            End If
            sqlSelect &= "Task.DateLogin AS [Login Time], Task.DBName AS [Database], Task.ID, " &
                "dbo.tblUser.EmailAddress " &
                "FROM sTask AS Task " &
                "LEFT JOIN dbo.tblUser ON Task.UserName = dbo.tblUser.UserName AND dbo.tblUser.Type = 1 AND Task.DBName = @Database " &
                "ORDER BY Task.DateLogin"
            sqlParams.Add(New SqlParameter With {.ParameterName = "@Database", .Value = DataAccessComponent.Database})

            dvResults = dacData.Retrieve(sqlSelect, sqlParams)
            dgvUsers.ColumnsVisible = 3
            dgvUsers.DataSource = dvResults

            ' The header shows how many sessions are listed. For example, seven rows give "User
            ' (7)".
            dgvUsers.Columns(0).HeaderText = "User (" & dgvUsers.Rows.Count & ")"
            If dgvUsers.ColumnsSaved = False Then dgvUsers.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            dacData.Dispose()
            dacData = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub UpdateUsersRemainingCount()
        ' The text is the user limit minus the listed sessions. For example, a limit of 10 with 7
        ' rows shows "3".
        lblUsersRemainingCount.Text = CType(Variables.TELLERASettings.UserLimit - dgvUsers.Rows.Count, String)
    End Sub
#End Region

End Class
