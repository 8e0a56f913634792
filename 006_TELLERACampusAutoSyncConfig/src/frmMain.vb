' Lets the user configure a background Windows service. On load it stops the service and reads an
' XML settings file from the executable's folder, creating the file with defaults if it is
' missing. The form is then filled from the single settings row and from the list of
' server/database rows. Add, Edit and Delete all work through one sorted view over the database
' table, and each of them rebuilds the list afterwards. OK and Cancel both go through
' SaveSettings, which writes the file only for OK and then closes the form, and the Closing
' handler restarts the service.
Imports System.IO
Imports System.Reflection
Imports System.ServiceProcess

Partial Public Class frmMain

#Region " Objects - "
    ''' <summary>
    ''' Full path of the settings file, set in FillForm and reused by SaveSettings for writing.
    ''' </summary>
    Private strFile As String
    Private svcAutoSync As ServiceController
    ''' <summary>
    ''' Tables(0) holds the one settings row and Tables(1) holds one row per database; the instance
    ''' is replaced after each write in FillForm and set to Nothing by SaveSettings.
    ''' </summary>
    Private dst As New DataSet("CampusAutoSync")
    ''' <summary>
    ''' Sorted view over Tables(1); Edit and Delete narrow its RowFilter, and SetDatabaseList and
    ''' SaveSettings clear it again.
    ''' </summary>
    Private dvwDatabases As DataView
    ''' <summary>
    ''' Set only by Cancel, so SaveSettings skips writing but still releases the dataset and closes
    ''' the form.
    ''' </summary>
    Private blnCancel As Boolean
    Private blnError As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Methods - "
    ''' <summary>
    ''' Cancel goes through SaveSettings so the form closes the same way as OK, only without writing
    ''' the file.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        blnCancel = True
        SaveSettings()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveSettings()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    ''' <summary>
    ''' Restarts the service only if it is found Stopped; otherwise, unless loading failed, it tells
    ''' the user the service was never stopped.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If svcAutoSync IsNot Nothing Then
                If svcAutoSync.Status = ServiceControllerStatus.Stopped Then
                    svcAutoSync.Start()
                    svcAutoSync.WaitForStatus(ServiceControllerStatus.Running)
                ElseIf Not blnError Then
                    Throw New Exception("Attempting to Start Service. Service did not stop successfully.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        AddDatabase()
    End Sub
    ''' <summary>
    ''' Also handles a double-click on the list.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, lvwDatabases.DoubleClick
        EditDatabase()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteDatabase()
    End Sub

    Private Sub FillForm()
        Dim blnSave As Boolean
        Try
            svcAutoSync = New ServiceController("TELLERACampusAutoSync")
            Try
                ' A failed stop is reported but loading continues, so the form can open with the
                ' service still running.
                If svcAutoSync.CanStop Then
                    svcAutoSync.Stop()
                    svcAutoSync.WaitForStatus(ServiceControllerStatus.Stopped)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            'Try to find configuration file, if not create new dataset with defaults and load it
            strFile = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly.CodeBase).Replace("file:\", String.Empty).Replace("file:", String.Empty), "CampusAutoSync.Config")
            If File.Exists(strFile) Then
                dst.ReadXml(strFile)
                ' An older file with only the settings table gets an empty Database1 table, so
                ' that Tables(1) exists for the view.
                VerifyDatabaseTable()
                ' Upgrades files that lack the time columns; Rows(0) must exist here, otherwise
                ' the outer Catch reports the error and closes the form.
                If Not dst.Tables(0).Columns.Contains("TimeStart") Then
                    blnSave = True
                    dst.Tables(0).Columns.Add("TimeStart")
                    dst.Tables(0).Columns.Add("TimeEnd")
                    dst.AcceptChanges()
                    With dst.Tables(0).Rows(0)
                        .Item("TimeStart") = "1/1/1900 12:00 AM"
                        .Item("TimeEnd") = "1/1/1900 12:00 AM"
                    End With
                    dst.AcceptChanges()
                End If
                ' The upgraded data is written out and then read back, so the form works on the
                ' same data the file now holds.
                If blnSave Then
                    dst.WriteXml(strFile)
                    dst.Dispose()
                    dst = New DataSet("CampusAutoSync")
                    dst.ReadXml(strFile)
                End If
            Else
                ' No file yet: builds the default settings row and one placeholder database row.
                dst = New DataSet("CampusAutoSync")
                Dim newTable As DataTable = dst.Tables.Add("Settings")
                newTable.Columns.Add("Interval")
                newTable.Columns.Add("TimeStart")
                newTable.Columns.Add("TimeEnd")
                newTable = dst.Tables.Add("Database1")
                newTable.Columns.Add("Server")
                newTable.Columns.Add("Database")
                newTable.Columns.Add("ConnectionMode")
                newTable.Columns.Add("EnableServiceEventLogging")
                Dim newSettingsRow As DataRow = dst.Tables(0).NewRow
                With newSettingsRow
                    .Item("Interval") = 0
                    .Item("TimeStart") = "1/1/1900 12:00 AM"
                    .Item("TimeEnd") = "1/1/1900 12:00 AM"
                End With
                dst.Tables(0).Rows.Add(newSettingsRow)
                Dim newDatabaseRow As DataRow = dst.Tables(1).NewRow
                With newDatabaseRow
                    .Item("Server") = "server"
                    .Item("Database") = "database"
                    .Item("ConnectionMode") = "0"
                    ' CInt(True) is -1 in Visual Basic, so the flag is stored as -1.
                    .Item("EnableServiceEventLogging") = CInt(True)
                End With
                dst.Tables(1).Rows.Add(newDatabaseRow)

                'Save and removed dataset then reload
                dst.AcceptChanges()
                dst.WriteXml(strFile)
                dst.Dispose()
                dst = New DataSet("CampusAutoSync")
                dst.ReadXml(strFile)
            End If

            'Fill form 
            With dst.Tables(0)
                ' An empty settings table leaves the controls at their defaults; a value that
                ' fails CType goes to the outer Catch.
                If .Rows.Count > 0 Then
                    With .Rows(0)
                        numInterval.Value = CType(.Item("Interval"), Decimal)
                        timStart.TimeSelected = CType(.Item("TimeStart"), Date)
                        timEnd.TimeSelected = CType(.Item("TimeEnd"), Date)
                    End With
                End If
            End With
            dvwDatabases = New DataView
            dvwDatabases.Table = dst.Tables(1)
            ' Lists entries by server, then by database within each server.
            dvwDatabases.Sort = "Server, Database"
            Call SetDatabaseList()
        Catch ex As Exception
            ' Major version 6 or higher means Vista or later, so the message adds the hint to run
            ' elevated.
            If Environment.OSVersion.Version.Major >= 6 Then
                MessageBox.Show(ex.Message & vbCrLf & "This application should be executed with elevated permissions on Microsoft Windows Vista/Windows 7.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The flag stops Closing from reporting a service that was never stopped.
            blnError = True
            ' Closing the form runs the Closing handler, which uses blnError.
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Drops every row whose Server or Database is null or empty; the DBNull test comes first in
    ''' each OrElse pair, so no empty-string comparison runs against a null.
    ''' </summary>
    Private Sub CleanDatabaseList()
        Dim objDeletes As New List(Of DataRowView)
        Dim drvItem As DataRowView

        For Each drvItem In dvwDatabases
            If drvItem("Server") Is DBNull.Value OrElse drvItem("Server") = String.Empty OrElse drvItem("Database") Is DBNull.Value OrElse drvItem("Database") = String.Empty Then
                objDeletes.Add(drvItem)
            End If
        Next

        ' Deleting happens after the loop because deleting while enumerating the view would change
        ' the view.
        For Each drvDelete As DataRowView In objDeletes
            drvDelete.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Clears any filter left by Edit or Delete so every row is listed; the header shows the count,
    ''' e.g. "Server (3)" for three rows.
    ''' </summary>
    Private Sub SetDatabaseList()
        Dim objNew As ListViewItem
        Try
            lvwDatabases.Items.Clear()
            dvwDatabases.RowFilter = String.Empty
            Call CleanDatabaseList()
            For Each drvItem As DataRowView In dvwDatabases
                objNew = New ListViewItem(drvItem.Item("Server").ToString)
                objNew.SubItems.Add(drvItem.Item("Database").ToString)
                lvwDatabases.Items.Add(objNew)
            Next
            lvwDatabases.Columns(0).Text = "Server (" & lvwDatabases.Items.Count & ")"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the same four database columns as the default file, only when the dataset has just the
    ''' settings table.
    ''' </summary>
    Private Sub VerifyDatabaseTable()
        If dst.Tables.Count = 1 Then
            Dim newTable As DataTable = dst.Tables.Add("Database1")
            newTable.Columns.Add("Server")
            newTable.Columns.Add("Database")
            newTable.Columns.Add("ConnectionMode")
            newTable.Columns.Add("EnableServiceEventLogging")
        End If
    End Sub
    ''' <summary>
    ''' On OK, checks the times, copies the controls into the settings row and writes the whole
    ''' dataset; on both paths it disposes the dataset and closes the form.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            If Not blnCancel Then
                'Clean database list before save
                dvwDatabases.RowFilter = String.Empty
                CleanDatabaseList()

                'Test start and end time
                If timEnd.TimeSelected < timStart.TimeSelected Then
                    timEnd.Focus()
                    Throw New Exception("Operation End Time must be less than Start Time.")
                End If

                'Save to Dataset
                With dst.Tables(0).Rows(0)
                    .Item("Interval") = numInterval.Value
                    ' Date.MinValue or 1/2/1900 is stored as the same default string that FillForm
                    ' writes for a new file.
                    If timStart.TimeSelected = Date.MinValue OrElse timStart.TimeSelected = #1/2/1900# Then
                        .Item("TimeStart") = "1/1/1900 12:00 AM"
                    Else
                        .Item("TimeStart") = timStart.TimeSelected
                    End If
                    If timEnd.TimeSelected = Date.MinValue OrElse timEnd.TimeSelected = #1/2/1900# Then
                        .Item("TimeEnd") = "1/1/1900 12:00 AM"
                    Else
                        .Item("TimeEnd") = timEnd.TimeSelected
                    End If

                    .EndEdit()
                End With

                'Verify Database Table
                Call VerifyDatabaseTable()

                'Save to file
                dst.WriteXml(strFile)
            End If
            ' After this dst is Nothing, so the form must close; any later handler that used dst
            ' would fail.
            dst.Dispose()
            dst = Nothing
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Resets the cursor on both success and error.
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub AddDatabase()
        Try
            'Setup Database Object
            Dim objDatabaseForm As TELLERADatabase
            ' AddNew puts a new row into the view and passes it to the detail object being edited.
            objDatabaseForm = New TELLERADatabase(dvwDatabases.AddNew)

            'Call Detail Form
            Dim frmEdit As frmTELLERADatabaseEdit
            frmEdit = New frmTELLERADatabaseEdit(objDatabaseForm)
            ' The rebuild also runs CleanDatabaseList, so a new row left with a blank server or
            ' database is removed.
            If frmEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call Me.SetDatabaseList()
            End If
            frmEdit.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub EditDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.")
            End If
            ' Filters the view to the selected server and database; single quotes are doubled for
            ' filter syntax, e.g. O'Brien becomes 'O''Brien'.
            dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"

            'Setup Database Object
            Dim objDatabaseForm As New TELLERADatabase
            ' If no row matches, indexing the view throws and the Catch reports it.
            objDatabaseForm.Load(dvwDatabases(0))

            'Call Detail Form
            Dim frmEdit As frmTELLERADatabaseEdit
            frmEdit = New frmTELLERADatabaseEdit(objDatabaseForm)
            ' On Cancel the filter stays in place until the next SetDatabaseList or SaveSettings
            ' clears it.
            If frmEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call Me.SetDatabaseList()
            End If
            frmEdit.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub DeleteDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.")
            End If
            ' Anything other than No, that is Yes, goes on to delete.
            If MessageBox.Show("Is it OK to delete this Database?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"

            ' With duplicate server/database pairs, only the first match in sort order is deleted.
            If dvwDatabases.Count > 0 Then
                dvwDatabases(0).Delete()
            End If
            Call Me.SetDatabaseList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
