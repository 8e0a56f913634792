' Lets an administrator pick and run database recovery tasks from a grid whose contents depend on
' the mode combo box: a list of tables to edit, or a list of maintenance functions. Loading the
' form calls FillForm, which sets the mode and calls FillList to bind the grid to the DataView
' built by Tables or Functions. Selecting a row shows its description, and the Execute button or a
' double-click calls ExecuteItem. ExecuteItem branches on the combo text and, for functions, on
' the RecoveryFunction value held in the row's second column. Some functions run stored procedures
' directly, while others open further forms under the same MDI parent.
Imports System.Windows.Forms
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration.frmRoomBrowse

Public Class frmRecoveryBrowse

    ''' <summary>
    ''' Values are written into the ID column by Functions and cast back in ExecuteItem, so each
    ''' function's list row and its dispatch case must use the same member.
    ''' </summary>
    Private Enum RecoveryFunction
        UserSpecified = -1
        ResetTableCounters = 0
        ReloadCategoriesToSecurity = 1
        ResetAdministrators = 2
        InvalidBookingTimes = 3
        CleanTimeFields = 4
        RebuildRoomDefinitions = 5
        CampusOverview = 6
        FixComboRooms = 7
        RestoreDatabaseFromFile = 8
        CampusValidation = 9
    End Enum

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Both events rebuild the grid, so any mode change rebinds the list and clears the description
    ''' box.
    ''' </summary>
    Private Sub cboRecoveryMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRecoveryMode.SelectionChangeCommitted, cboRecoveryMode.SelectedValueValidated
        Me.FillList()

    End Sub

    Private Sub frmRecoveryBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()

    End Sub

    ''' <summary>
    ''' Double-clicking a grid row does the same as pressing Execute.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExecute.Click, dgvBrowse.DoubleClick
        Me.ExecuteItem()

    End Sub

    ''' <summary>
    ''' The column read depends on the mode. In Edit Data, column 0 is the table name from Tables,
    ''' and in Functions, column 2 is the Notes text from Functions, so these indexes must follow
    ''' the column order those methods create.
    ''' </summary>
    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            If dgvBrowse.RowSelected IsNot Nothing Then
                If cboRecoveryMode.SelectedItem = "Edit Data" Then
                    txtDescription.Text = CStr("Edit Data in " & dgvBrowse.RowSelected.Cells(0).Value)
                Else
                    txtDescription.Text = CType(dgvBrowse.RowSelected.Cells(2).Value, String)
                End If
            End If
        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the highlighted row. Combo text other than the two handled strings falls through and
    ''' does nothing.
    ''' </summary>
    Private Sub ExecuteItem()
        Try
            If dgvBrowse.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Select Case Me.cboRecoveryMode.SelectedItem.ToString
                Case "Edit Data"
                    ' Column 0 is the table name and column 1 is the database flag built in
                    ' Tables. The editor is modal, owned by the MDI parent, and disposed once it
                    ' closes.
                    Dim frmEditData As New frmRecoveryEditData(CType(dgvBrowse.RowSelected.Cells(0).Value, String), CType(dgvBrowse.RowSelected.Cells(1).Value, Boolean))
                    frmEditData.ShowDialog(Me.MdiParent)
                    frmEditData.Dispose()

                Case "Functions"
                    ' The Finally block puts the cursor back, including after an error or a modal
                    ' dialog.
                    Me.Cursor = Cursors.WaitCursor

                    ' Column 1 is the integer ID set from the enum in Functions, so it casts
                    ' straight back to RecoveryFunction.
                    Select Case CType(Me.dgvBrowse.RowSelected.Cells(1).Value, RecoveryFunction)
                        Case RecoveryFunction.InvalidBookingTimes
                            Me.InvalidBookingTimes()

                        Case RecoveryFunction.ResetTableCounters
                            Me.ResetTableCounters()

                        Case RecoveryFunction.ResetAdministrators
                            Me.ResetAdministrators()

                        Case RecoveryFunction.UserSpecified
                            ' SQL Analyzer runs as a modal dialog and is disposed when closed.
                            ' Every other function either finishes in this method or opens a
                            ' non-modal form.
                            Dim frmSQLQuery As New frmSQLQuery
                            frmSQLQuery.ShowDialog(Me.MdiParent)
                            frmSQLQuery.Dispose()

                        Case RecoveryFunction.RebuildRoomDefinitions
                            Me.RebuildRoomDefinitions()

                        Case RecoveryFunction.CampusOverview
                            Me.GetCampusOverview()

                        Case RecoveryFunction.FixComboRooms
                            Me.FixComboRooms()

                        Case RecoveryFunction.RestoreDatabaseFromFile
                            Me.RestoreDatabaseFromFile()

                        Case RecoveryFunction.CampusValidation
                            Me.CampusValidation()

                    End Select

            End Select

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex in code does not raise SelectionChangeCommitted, which WinForms raises
    ''' only for user changes, so FillList is called explicitly afterwards.
    ''' </summary>
    Private Sub FillForm()
        Try
            ' When UseAppFacadeUrl is true, the mode is fixed at the second combo item and the
            ' user cannot switch it.
            If UseAppFacadeUrl() Then
                Me.cboRecoveryMode.SelectedIndex = 1
                Me.cboRecoveryMode.Enabled = False
            Else
                Me.cboRecoveryMode.SelectedIndex = 0
            End If
            Me.FillList()

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid for the current mode and relabels the Execute button. Unknown mode text
    ''' leaves the grid unbound.
    ''' </summary>
    Private Sub FillList()
        Try
            Select Case Me.cboRecoveryMode.SelectedItem.ToString
                Case "Edit Data"
                    Me.dgvBrowse.DataSource = Me.Tables
                    btnExecute.Text = "&Open"

                Case "Functions"
                    Me.dgvBrowse.DataSource = Me.Functions
                    btnExecute.Text = "&Run"

                Case Else
                    Me.dgvBrowse.DataSource = Nothing

            End Select
            ' The old description belongs to a row from the previous list, so it is cleared.
            Me.txtDescription.Text = String.Empty

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try
    End Sub

    ''' <summary>
    ''' Lists editable tables from the connected database and from TELLERA_Master, using the SQL
    ''' Server sp_tables procedure for each. On any error it reports the exception and returns
    ''' Nothing, which leaves the grid empty.
    ''' </summary>
    Private Function Tables() As DataView
        Try
            Dim DataAccessComponent As New Common.DataAccessComponent
            Dim dt As New DataTable("Data")
            Dim dv As New DataView
            Dim dr As DataRow
            Dim rv As DataRowView

            'databases
            dt.Columns.Add("Description", Type.GetType("System.String"))
            ' Each row carries 0 or 1 in this column, which records which database the table came
            ' from.
            dt.Columns.Add("UseMasterDatabase", Type.GetType("System.Int32"))

            'first set of TELLERA tables
            For Each rv In DataAccessComponent.Retrieve("sp_tables", Nothing)
                ' Only names beginning with tbl, zstbl or zwtbl are kept. For example,
                ' Mid("tblRooms", 1, 3) is "tbl" so that table is listed, while "sysdiagrams"
                ' matches none of the prefixes and is skipped.
                If (Mid(CStr(rv("TABLE_NAME")), 1, 3) = "tbl") OrElse (Mid(CStr(rv("TABLE_NAME")), 1, 5) = "zstbl") OrElse (Mid(CStr(rv("TABLE_NAME")), 1, 5) = "zwtbl") Then
                    dr = dt.NewRow
                    dr(0) = rv("TABLE_NAME")
                    ' 0 marks a table from the connected database and 1 a table from
                    ' TELLERA_Master. frmRecoveryEditData receives this as a Boolean, so 0 becomes
                    ' False and 1 becomes True.
                    dr(1) = 0
                    dt.Rows.Add(dr)
                End If
            Next

            'second set of TELLERA tables
            For Each rv In DataAccessComponent.Retrieve("TELLERA_Master.dbo.sp_tables", Nothing)
                If (Mid(CStr(rv("TABLE_NAME")), 1, 3) = "tbl") OrElse (Mid(CStr(rv("TABLE_NAME")), 1, 5) = "zstbl") OrElse (Mid(CStr(rv("TABLE_NAME")), 1, 5) = "zwtbl") Then
                    dr = dt.NewRow
                    dr(0) = rv("TABLE_NAME")
                    dr(1) = 1
                    dt.Rows.Add(dr)
                End If
            Next
            DataAccessComponent.Dispose()

            dv.Table = dt
            ' Sorting by name mixes both databases together, so a name found in both appears twice
            ' and the rows differ only in the hidden flag column.
            dv.Sort = "Description"
            ' The view is read-only as a list: the grid cannot add or delete rows in it.
            dv.AllowNew = False
            dv.AllowDelete = False

            Return dv

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the function list again on each call, so the room title and the license and server
    ''' checks reflect current settings each time the mode is chosen.
    ''' </summary>
    Private Function Functions() As DataView
        Try
            Dim dt As New DataTable("Data")
            Dim dv As New DataView
            Dim dr As DataRow

            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            dt.Columns.Add("Notes", Type.GetType("System.String"))

            dr = dt.NewRow
            dr(0) = "Reset Table Counters"
            dr(1) = RecoveryFunction.ResetTableCounters
            dr(2) = "This function will reset the next available counters to the appropriate values."
            dt.Rows.Add(dr)

            dr = dt.NewRow
            dr(0) = "Reset Security Information For All Administrators"
            dr(1) = RecoveryFunction.ResetAdministrators
            dr(2) = "This function will rebuild the User Access table for the Security Administrators."
            dt.Rows.Add(dr)

            dr = dt.NewRow
            ' The configured singular room title is put into the caption and the notes, so these
            ' rows read in the site's own terminology.
            dr(0) = "Rebuild " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Definitions"
            dr(1) = RecoveryFunction.RebuildRoomDefinitions
            dr(2) = "This function will rebuild the " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Definitions."
            dt.Rows.Add(dr)

            dr = dt.NewRow
            dr(0) = "Invalid Booking Times"
            dr(1) = RecoveryFunction.InvalidBookingTimes
            dr(2) = "This function prints a list of bookings with invalid ending times."
            dt.Rows.Add(dr)

            dr = dt.NewRow
            dr(0) = "Fix Combo Rooms"
            dr(1) = RecoveryFunction.FixComboRooms
            dr(2) = "This function allows editing of Rooms to change combo room components even if the Room has Bookings."
            dt.Rows.Add(dr)

            ' The two Campus rows are offered only when the Campus license key is present, so
            ' their dispatch cases cannot be reached without it.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.Campus) Then
                dr = dt.NewRow
                dr(0) = "Campus Validation/Tools"
                dr(1) = RecoveryFunction.CampusValidation
                dr(2) = "This function allows validation of Campus items and contains Campus tools."
                dt.Rows.Add(dr)


                dr = dt.NewRow
                dr(0) = "Campus Data Overview"
                dr(1) = RecoveryFunction.CampusOverview
                dr(2) = "This function gives an overview of Campus data in TELLERA."
                dt.Rows.Add(dr)
            End If

            ' Restore is offered only on SQL Express when SQLExpressUseOBBEVOSaUser is set.
            If Common.DataAccessComponent.IsSQLExpress AndAlso Common.DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                dr = dt.NewRow
                dr(0) = "Restore Database From File"
                dr(1) = RecoveryFunction.RestoreDatabaseFromFile
                dr(2) = "This function will restore a database from a .BAK file."
                dt.Rows.Add(dr)
            End If

            dr = dt.NewRow
            dr(0) = "SQL Analyzer"
            dr(1) = RecoveryFunction.UserSpecified
            dr(2) = "Use this to run a specific stored procedure or execute a SQL Statement."
            dt.Rows.Add(dr)

            dv.Table = dt
            ' Display order comes from this sort, not from the order the rows are added.
            dv.Sort = "Description"
            dv.AllowNew = False
            dv.AllowDelete = False

            Return dv

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
            Return Nothing
        End Try

    End Function

    Private Sub InvalidBookingTimes()

    End Sub

    ''' <summary>
    ''' Runs the counter-reset procedure with no parameters. The confirmation appears only if
    ''' Execute returns normally, because an exception jumps straight to the handler.
    ''' </summary>
    Private Sub ResetTableCounters()
        Try
            Dim DataAccessComponent As New Common.DataAccessComponent

            DataAccessComponent.Execute("tellera_SYS_ResetCounters")
            DataAccessComponent.Dispose()
            MessageBox.Show("Table counters have been reset.", "Reset Table Counters", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the procedure an XML list of security process IDs, built from every SecurityProcess
    ''' value except NoneFullAccess.
    ''' </summary>
    Private Sub ResetAdministrators()
        Dim DataAccessComponent As Common.DataAccessComponent = Nothing
        Try
            DataAccessComponent = New Common.DataAccessComponent
            ' The parameter collection comes from this component, and the filled collection is
            ' given back to its Execute call.
            Dim parameters As System.Data.SqlClient.SqlParameterCollection = DataAccessComponent.ParameterCollection
            Dim process As Common.Constants.SecurityProcess
            Dim ds As New DataSet("Processes")
            Dim dt As DataTable = ds.Tables.Add("Data")
            Dim dr As DataRow

            ' Mapping ID as an attribute makes GetXml produce elements of the form <Data ID="n" />
            ' inside a <Processes> root. For example, an enum with NoneFullAccess plus values 1
            ' and 2 yields two Data elements with ID 1 and ID 2.
            dt.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            For Each process In System.Enum.GetValues(GetType(Common.Constants.SecurityProcess))
                If process <> Common.Constants.SecurityProcess.[NoneFullAccess] Then
                    dr = dt.NewRow
                    dr("ID") = CInt(process)
                    dt.Rows.Add(dr)
                End If
            Next
            parameters.Add("@ProcessList", SqlDbType.Xml).Value = ds.GetXml

            DataAccessComponent.Execute("tellera_SYS_ResetAdministrators", parameters)
            MessageBox.Show("Security for all Administrators has been reset.", "Reset Administrator Security", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        Finally
            If DataAccessComponent IsNot Nothing Then
                DataAccessComponent.Dispose()
                DataAccessComponent = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the restore form as a non-modal MDI child, so this browse form stays open alongside
    ''' it.
    ''' </summary>
    Private Sub RestoreDatabaseFromFile()
        Try
            Dim frmRestoreFromFile As New frmRestoreFromFile
            frmRestoreFromFile.MdiParent = Me.MdiParent
            frmRestoreFromFile.Show()

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the room definition rebuild procedure, then confirms using the configured room title in
    ''' both the message and the caption.
    ''' </summary>
    Private Sub RebuildRoomDefinitions()
        Try
            Dim DataAccessComponent As New Common.DataAccessComponent

            DataAccessComponent.Execute("tellera_SYS_RebuildRoomDefs")
            DataAccessComponent.Dispose()
            MessageBox.Show(Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Definitions have been rebuilt.", "Rebuild " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Definitions", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the campus overview as a non-modal child of the same MDI parent.
    ''' </summary>
    Private Sub GetCampusOverview()
        Try
            Dim frmCampusOverview As New frmCampusOverview
            frmCampusOverview.MdiParent = Me.MdiParent
            frmCampusOverview.Show()
        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub

    ''' <summary>
    ''' Opens campus validation the same way, without waiting for it to close.
    ''' </summary>
    Private Sub CampusValidation()
        Try
            Dim frmCampusValidation As New frmCampusValidation
            frmCampusValidation.MdiParent = Me.MdiParent
            frmCampusValidation.Show()
        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try
    End Sub

    Private Sub FixComboRooms()
        Try

            Dim frmRoomBrowse As New TELLERA.Configuration.frmRoomBrowse
            ' Recovery is set before Show, so the value is already in place when the room browse
            ' form loads.
            frmRoomBrowse.Recovery = True
            frmRoomBrowse.MdiParent = Me.MdiParent
            frmRoomBrowse.Show()
        Catch exception As Exception
            Common.Globals.Functions.ErrorHandler(exception)
        End Try
    End Sub

End Class
