''' <summary>
''' A dialog shown when registered buildings or kiosk profiles exceed the licensed number; it lists
''' the registered items and can let a Suite user deregister the selected ones. The caller sets
''' Mode, the two counts, Violation and TimeZoneViolation before the form loads, because the Load
''' handler runs FillForm, which reads them to choose the captions, the message and whether
''' deregistering is allowed. SetItemList fills the grid from a stored procedure chosen by Mode.
''' Deregister deletes each selected row from the matching limit table and then calls SetItemList so
''' the grid shows what is left. Both bottom buttons end by showing a restart notice and closing the
''' form.
''' </summary>
Friend Class frmItemLimitExceeded

#Region " Declarations "

    ''' <summary>
    ''' When True, the message reports an outright license violation and FillForm leaves
    ''' btnDeregister's enabled state unchanged instead of setting it from the user type.
    ''' </summary>
    Private blnViolation As Boolean
    Private intActualCount As Integer
    Private intLicensedCount As Integer

    Enum LimitMode As Integer
        Building = 0
        KioskProfile
    End Enum
    ''' <summary>
    ''' Chooses both the grid query in SetItemList and the table deleted from in Deregister; if it
    ''' is never set it stays Building (0).
    ''' </summary>
    Private intMode As LimitMode

#End Region

#Region " Properties "

    Friend WriteOnly Property Violation() As Boolean
        Set(ByVal value As Boolean)
            blnViolation = value
        End Set
    End Property

    Friend WriteOnly Property ActualCount() As Integer
        Set(ByVal value As Integer)
            intActualCount = value
        End Set
    End Property

    Friend WriteOnly Property LicensedCount() As Integer
        Set(ByVal value As Integer)
            intLicensedCount = value
        End Set
    End Property

    Public WriteOnly Property Mode() As LimitMode
        Set(ByVal value As LimitMode)
            intMode = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in Building mode, where it changes the wording from buildings to time zones; the
    ''' grid and the delete still use the building procedure and table.
    ''' </summary>
    Public Property TimeZoneViolation As Boolean

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Both buttons share this handler; only btnChangeDatabase first runs the connection settings
    ''' check with True, and then both show the restart notice and close. If the check throws, the
    ''' notice and Close are skipped and btnOK stays disabled.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeDatabase.Click, btnOK.Click
        btnOK.Enabled = False
        Dim objData As New Common.DataAccessComponent
        Try
            If sender Is btnChangeDatabase Then objData.VerifyConnectionSettings(True)
            MessageBox.Show("You will have to restart the application.", "Note", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            objData.Dispose()
            objData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs FillForm, so the properties must already be set when the form loads.
    ''' </summary>
    Private Sub frmBuildiingLimitExceeded_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnDeregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeregister.Click
        Deregister()
    End Sub

#End Region

#Region " Methods "

    Private Sub Deregister()

        btnDeregister.Enabled = False
        Dim objData As New Common.DataAccessComponent
        Try

            ' With no rows selected, Exit Sub still passes through Finally, which re-enables the
            ' button.
            If dgvItems.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item in the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Each selected row is deleted using its Database and ID cells; single quotes in the
            ' database name are doubled, so O'Hare becomes O''Hare inside the SQL literal.
            For Each row As DataGridViewRow In dgvItems.SelectedRows
                Select Case intMode
                    Case LimitMode.Building
                        objData.Execute("DELETE FROM sBuildingLimit WHERE DatabaseName = '" & Replace(Convert.ToString(row.Cells("Database").Value), "'", "''") & "' AND BuildingID = " & row.Cells("ID").Value)
                    Case LimitMode.KioskProfile
                        objData.Execute("DELETE FROM sKioskProfileLimit WHERE DatabaseName = '" & Replace(Convert.ToString(row.Cells("Database").Value), "'", "''") & "' AND KioskProfileID = " & row.Cells("ID").Value)
                End Select
            Next row

            ' Reloads the grid from the stored procedure so the deleted rows drop out.
            Call SetItemList()

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        Finally

            objData.Dispose()
            objData = Nothing
            btnDeregister.Enabled = True

        End Try

    End Sub

    Private Sub FillForm()

        ' Loads the grid before the labels are set; it runs outside this Try and handles its own
        ' errors.
        Call SetItemList()

        Try

            Dim strItem As String = String.Empty
            Dim strItemFriendly As String = String.Empty
            Select Case intMode
                Case LimitMode.Building
                    If TimeZoneViolation Then
                        strItemFriendly = "TIME ZONE"
                        strItem = "time zones"
                        Me.Text = "Time Zone Limit Exceeded"
                    Else
                        strItemFriendly = "BUILDING"
                        strItem = "buildings"
                        Me.Text = "Building Limit Exceeded"
                    End If
                    Me.lblTitle.Text = "Registered Buildings:"
                Case LimitMode.KioskProfile
                    strItem = "kiosk profiles"
                    strItemFriendly = "KIOSK PROFILE"
                    Me.Text = "Kiosk Profile Limit Exceeded"
                    Me.lblTitle.Text = "Registered Kiosk Profiles:"
            End Select

            If blnViolation Then
                Me.lblMessage.Text = strItemFriendly & " LICENSE VIOLATION! The number of " & strItem & " defined in the current database exceeds the number of " & strItem & " licensed. TELLERA cannot be run using the current database."
            Else
                Me.lblMessage.Text = "The number of already registered " & strItem & " plus the number of " & strItem & " defined in the current database exceeds the number of " & strItem & " licensed. One or more " & strItem & " must be deregistered in order to run TELLERA with the current database."
                ' Deregistering is enabled only for a logged-in user of the Suite type; no user,
                ' or any other type, leaves it disabled.
                If Common.Globals.Variables.TELLERAUser Is Nothing Then
                    Me.btnDeregister.Enabled = False
                ElseIf Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Suite Then
                    Me.btnDeregister.Enabled = True
                Else
                    Me.btnDeregister.Enabled = False
                End If
            End If
            ' For example, this shows "Total number of buildings in 'X': 12", using the database
            ' named by DataAccessComponent.Database.
            Me.lblBuildingCount.Text = "Total number of " & strItem & " in '" & Common.DataAccessComponent.Database & "': " & intActualCount
            Me.lblLicensedCount.Text = "Total number of " & strItem & " licensed: " & intLicensedCount

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetItemList()

        Dim objData As New Common.DataAccessComponent
        Dim objView As New DataView
        Try

            ' Finally sets the Default cursor on every exit, including after an error.
            Dim objCursor As Cursor = System.Windows.Forms.Cursor.Current
            Me.Cursor = Cursors.WaitCursor
            dgvItems.Clear()

            Select Case intMode
                Case LimitMode.Building
                    ' Both procedures are called with no parameters; Deregister reads the Database
                    ' and ID columns from the returned view.
                    objView = objData.Retrieve("tellera_SYS_ListRegisteredBuildings", Nothing)
                Case LimitMode.KioskProfile
                    objView = objData.Retrieve("tellera_SYS_ListRegisteredKioskProfiles", Nothing)
            End Select
            dgvItems.DataSource = objView
            Me.Cursor = objCursor

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default
            objData.Dispose()
            objData = Nothing
        End Try

    End Sub

#End Region


End Class
