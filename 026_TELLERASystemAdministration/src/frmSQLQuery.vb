' Runs ad hoc SQL scripts from an MDI parent that hosts frmSQL editor windows. On load the
' database list is bound and a blank editor is opened. The toolbar opens another editor, loads a
' file into the active editor (or a new one), or runs the active editor's text. ExecuteSQL splits
' that text into GO-separated batches and prefixes each with a USE for the chosen database. It
' sends each batch either as a command or as a query, then hands the gathered messages and result
' tables back to the editor.
Imports System.IO
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Public Class frmSQLQuery
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSQLQuery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDatabases()
        CreateNewSQLForm()
    End Sub

#Region " ToolBar "

    ''' <summary>
    ''' Exceptions that escape a button's action are reported through Functions.ErrorHandler,
    ''' including ones raised in ExecuteSQL before its own Try.
    ''' </summary>
    Private Sub tbrMain_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbrMain.ButtonClick
        Try
            If e.Button Is tbnNew Then
                CreateNewSQLForm()
            End If
            If e.Button Is tbnOpen Then
                OpenFile()
            End If
            If e.Button Is tbnExecute Then
                ExecuteSQL()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Methods "

    Private Sub CreateNewSQLForm()
        Try
            Dim form As New frmSQL
            form.MdiParent = Me
            form.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub OpenFile()
        Try
            ' Any result except Cancel goes ahead. The file replaces the whole text of the active
            ' editor, or of a new editor when no child is active, and the window caption becomes
            ' the full file path.
            If Not opnFile.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Dim frm As frmSQL = CType(Me.ActiveMdiChild, TELLERA.SystemAdministration.frmSQL)
                If frm Is Nothing Then
                    frm = New TELLERA.SystemAdministration.frmSQL
                    frm.MdiParent = Me
                    frm.Show()
                End If

                Dim sr As StreamReader = New StreamReader(opnFile.FileName)

                frm.SQL = sr.ReadToEnd()
                sr.Close()
                frm.Text = opnFile.FileName
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Sub ExecuteSQL()
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        Dim frm As frmSQL = CType(Me.ActiveMdiChild, TELLERA.SystemAdministration.frmSQL)
        ' The editor text makes a round trip through this file so it can be read back line by line
        ' with ReadLine. The file is deleted after the run whether or not a batch fails.
        Dim TempFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\EMSSQLtemp.sql"
        Dim sr As StreamReader = Nothing
        If Not frm.SQL = String.Empty Then
            Try
                frm.ClearResults()

                ' Put contents of text box in a temp file.
                Dim sw As New StreamWriter(TempFilePath)
                sw.Write(frm.SQL)
                sw.Close()

                'Parses down temp file into batches.
                Dim strLine As String
                sr = New StreamReader(TempFilePath)
                Dim strBatch As New Text.StringBuilder
                Dim DA As New DataAccessComponent
                Dim bNewCommand As Boolean
                Dim bNewExecuteCommand As Boolean
                Dim ds As New DataSet("Data")
                Dim dt As DataTable
                Dim dsTemp As DataSet
                Dim i As Integer
                Dim strMessages As String = String.Empty
                ' The connection targets the same database as the USE line below: selected value 0
                ' means the current DataAccessComponent.Database, and any other value means
                ' TELLERA_Master.
                Dim sqlConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, CStr(IIf(CInt(mcbDatabase.SelectedValue) = 0, DataAccessComponent.Database, "TELLERA_Master")), False))

                'Use the correct database
                If CInt(mcbDatabase.SelectedValue) = 0 Then
                    strBatch.Append("USE [" + DataAccessComponent.Database + "]" & vbCrLf)
                Else
                    strBatch.Append("USE [TELLERA_Master]" & vbCrLf)
                End If

                ' Each pass reads one line. A line that is only GO (any case, ignoring tabs and
                ' surrounding spaces) sends the batch built so far, and any other line is
                ' appended. bNewExecuteCommand decides whether a batch goes through Execute or
                ' RetrieveDataset.
                Do
                    strLine = sr.ReadLine()

                    If Trim(Replace(strLine, vbTab, "")).ToUpper = "GO" Then
                        ' A CREATE or ALTER anywhere in the batch forces Execute even when the
                        ' first line did not. For example, a batch that opens with a comment line
                        ' and then has CREATE VIEW is still executed.
                        If InStr(strBatch.ToString, "CREATE ") <> 0 OrElse _
                            InStr(strBatch.ToString, "ALTER ") <> 0 Then
                            bNewExecuteCommand = True
                        End If
                        If bNewExecuteCommand Then
                            ' The SP, View, Trigger, etc. needs to be run by itself.

                            If InStr(strBatch.ToString, " PROCEDURE") <> 0 OrElse _
                                InStr(strBatch.ToString, " TRIGGER") <> 0 OrElse _
                                InStr(strBatch.ToString, " FUNCTION") <> 0 Then
                                ' The batch starts with the USE line, so prefixing -- turns that
                                ' line into a comment. The CREATE or ALTER then becomes the first
                                ' statement the server runs, which SQL Server requires for
                                ' procedures, triggers and functions.
                                strBatch.Insert(0, "--")

                            End If
                            DA.Execute(sqlConnection, strBatch.ToString)
                            strMessages += "(Executed successfully)" & vbCrLf

                        Else
                            dsTemp = New DataSet("Data" & i.ToString)
                            dsTemp = DA.RetrieveDataset(sqlConnection, strBatch.ToString)

                            For Each dt In dsTemp.Tables
                                ' Tables are copied because a DataTable can belong to only one
                                ' DataSet. Results of every query batch accumulate in ds in script
                                ' order.
                                ds.Tables.Add(dt.Copy)
                            Next

                            i = ds.Tables.Count + 1
                        End If
                        ' The builder is emptied and re-seeded with the USE line, and bNewCommand
                        ' is cleared so the next non-empty line is classified afresh.
                        strBatch.Remove(0, strBatch.ToString.Length)

                        'Use the correct database
                        If CInt(mcbDatabase.SelectedValue) = 0 Then
                            strBatch.Append("USE [" + DataAccessComponent.Database + "]" & vbCrLf)
                        Else
                            strBatch.Append("USE TELLERA_Master" & vbCrLf)
                        End If
                        bNewCommand = False
                    Else
                        'Build the batch, up to the GO.
                        'Check to see if the line is the beginning of a new command.
                        If Not bNewCommand AndAlso strLine <> String.Empty Then
                            bNewCommand = True
                            ' Only the first non-empty line of a batch is classified. Its first
                            ' six letters, after removing tabs and trimming, choose Execute for
                            ' UPDATE, DELETE, INSERT or CREATE in any case, and RetrieveDataset
                            ' for anything else, such as SELECT.
                            If Mid(Trim(Replace(strLine, vbTab, "")), 1, 6).ToUpper = "UPDATE" OrElse _
                                Mid(Trim(Replace(strLine, vbTab, "")), 1, 6).ToUpper = "DELETE" OrElse _
                                Mid(Trim(Replace(strLine, vbTab, "")), 1, 6).ToUpper = "INSERT" OrElse _
                                Mid(Trim(Replace(strLine, vbTab, "")), 1, 6).ToUpper = "CREATE" Then

                                bNewExecuteCommand = True
                            Else
                                bNewExecuteCommand = False
                            End If
                        End If
                        strBatch.Append(strLine & vbCrLf)
                    End If

                Loop Until strLine Is Nothing

                ' The loop ends after ReadLine returns Nothing. That last value still passes
                ' through the non-GO branch, where VB treats Nothing as an empty string, so it
                ' only adds a line break.
                sr.Close()

                ' strBatch always holds at least the USE line, so a final batch is sent even when
                ' the script ends with GO. Only the first-line check decides execute or retrieve here;
                ' a procedure, trigger or function still has its first line commented out.
                If Not strBatch.ToString = String.Empty Then
                    If (InStr(strBatch.ToString, "CREATE ") <> 0 OrElse _
                        InStr(strBatch.ToString, "ALTER ") <> 0) AndAlso _
                        (InStr(strBatch.ToString, " PROCEDURE") <> 0 OrElse _
                        InStr(strBatch.ToString, " TRIGGER") <> 0 OrElse _
                        InStr(strBatch.ToString, " FUNCTION") <> 0) Then
                        strBatch.Insert(0, "--")
                    End If
                    ' bNewExecuteCommand carries over from the last classification. Take a script
                    ' of CREATE TABLE t (...) followed by GO: the GO resets the builder to just
                    ' the USE line, and this branch then runs that USE alone through Execute,
                    ' adding a second success message.
                    If bNewExecuteCommand = True Then
                        DA.Execute(sqlConnection, strBatch.ToString)
                        strMessages += "(Executed successfully)" & vbCrLf
                    Else
                        dsTemp = New DataSet("Data" & i.ToString)
                        dsTemp = DA.RetrieveDataset(sqlConnection, strBatch.ToString)

                        For Each dt In dsTemp.Tables
                            ds.Tables.Add(dt.Copy)
                        Next
                    End If
                End If

                ' A run that produced neither command messages nor tables, such as queries
                ' returning no result sets, still reports success.
                If strMessages = String.Empty AndAlso ds.Tables.Count = 0 Then
                    strMessages = "(Executed successfully)"
                End If

                If strMessages <> String.Empty Then
                    frm.SetMessages(strMessages)
                End If

                If ds.Tables.Count <> 0 Then
                    frm.SetResults(ds)
                End If

            Catch ex As Exception
                ' A failure in any batch stops the run, and only the exception text is shown.
                ' Tables gathered from earlier batches are not displayed.
                frm.SetMessages(ex.Message)
                If Not sr Is Nothing Then
                    sr.Close()
                End If
            End Try

            File.Delete(TempFilePath)
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Binds the database picker with ID as the value ExecuteSQL compares with 0, and preselects
    ''' Functions.Database.Data.
    ''' </summary>
    Private Sub SetDatabases()
        Try
            mcbDatabase.DataSource = Functions.Databases
            mcbDatabase.DisplayMember = "Description"
            mcbDatabase.ValueMember = "ID"

            mcbDatabase.SelectedValue = Functions.Database.Data
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
