' Lists the course dates of one domain term that were not updated in the student information
' system after publishing, and lets the user retry them. Load fills the course grid from a stored
' procedure and then the history grid for the selected row. The Update buttons send each chosen
' row to the campus web service and then adjust the database. Rows that succeed leave the
' exception list, failed rows get the error text stored, and the grid is reloaded. Changing the
' selection reloads the history grid.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmPostPublishExceptions
    ''' <summary>
    ''' Term passed to the constructor; it is the only filter for the course list.
    ''' </summary>
    Private intDomainTermID As Integer

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal intDomainTerm As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        intDomainTermID = intDomainTerm
    End Sub

#End Region


    Private Sub frmPostPublishExceptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The course grid is filled before SetHistory runs, so the history matches whichever row
        ' is selected after binding.
        FillForm()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Close()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        UpdateSIS()

    End Sub

    Private Sub btnUpdateAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateAll.Click

        UpdateSIS(True)

    End Sub

    Private Sub dgvCourseDates_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCourseDates.SelectionChanged

        SetHistory()

    End Sub

    Private Sub FillForm()

        Try

            'Set form text with SIS title
            Me.Text = "Courses Not Updated In " & TELLERASettings.SISTitle

            'Set time format
            dgvCourseDates.TimeFormat = TELLERAUser.FormatTime

            'Set data grid views
            FillCourseDates()

            'Set history grid view
            SetHistory()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub FillCourseDates()

        Try
            Dim dacData As New DataAccessComponent
            Dim sprmParameters As SqlClient.SqlParameterCollection = dacData.ParameterCollection
            sprmParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

            Dim dvData As DataView = dacData.Retrieve("tellera_CAM_PostPublishExceptions", "Course", sprmParameters)
            dgvCourseDates.DataSource = dvData
            ' Column 7 holds the room, so its header uses the configured room title instead of a
            ' fixed word.
            dgvCourseDates.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular

            ' The room column is auto-sized only when the user has no saved column layout, so a
            ' stored width is never overwritten.
            If Not dgvCourseDates.ColumnsSaved Then
                dgvCourseDates.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            dacData.Dispose()
            sprmParameters = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub UpdateSIS()

        UpdateSIS(False)

    End Sub

    ''' <summary>
    ''' Checks the input, authenticates once, and then handles each row in its own Try, so a failed
    ''' row is logged and the loop goes on to the next one.
    ''' </summary>
    Private Sub UpdateSIS(ByVal blnUpdateAll As Boolean)

        Dim blnError As Boolean
        Dim wsCampus As TELLERACampusWebService.TelleraCampusService = Nothing
        Dim dacData As DataAccessComponent = Nothing
        Dim intRowCount As Integer

        Try
            If blnUpdateAll Then
                If dgvCourseDates.Rows.Count = 0 Then
                    ' The validation exceptions go to the outer Catch and then to ErrorHandler, so
                    ' no web service call is made.
                    Throw New Exception("No items listed for Update.", TELLERAException)
                End If
            Else
                If dgvCourseDates.RowSelected Is Nothing Then
                    Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
                End If
            End If

            Cursor = Cursors.WaitCursor

            wsCampus = New TELLERACampusWebService.TelleraCampusService
            wsCampus.Url = TELLERASettings.CampusWebServiceURL

            'Authenticate User
            Dim strToken As String
            ' Users logged in by network identity authenticate by network ID. Other users send
            ' their user name and their stored password, decrypted first. Both paths yield a token
            ' that each row's call reuses.
            If TELLERAUser.IALoggedIn Then
                strToken = GetPublicToken(wsCampus.AuthenticateNetworkUser(TELLERAUser.NetworkID))
            Else
                strToken = GetPublicToken(wsCampus.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))
            End If

            dacData = New DataAccessComponent(True)
            Dim sprmParameters As SqlClient.SqlParameterCollection = dacData.ParameterCollection
            ' Selected as a count to match the loop. For example, Update All over 5 rows with 2
            ' failures shows "Some or All", while 1 selected row that fails shows "Update was not
            ' successful."
            intRowCount = If(blnUpdateAll, dgvCourseDates.Rows.Count, dgvCourseDates.SelectedRows.Count)

            If blnUpdateAll Then
                For Each row As DataGridViewRow In dgvCourseDates.Rows
                    Try
                        ' Each row's cell at index ColumnsVisible is read as the course date ID,
                        ' the cell after it as the publishing flag, and the one after that as the
                        ' room ID. The web service is called first, so if it throws, the exception
                        ' record stays in place.
                        wsCampus.UpdateCourseDate(strToken, CInt(row.Cells(dgvCourseDates.ColumnsVisible).Value), CInt(row.Cells(dgvCourseDates.ColumnsVisible + 2).Value))

                        sprmParameters.Clear()
                        sprmParameters.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible).Value
                        dacData.Execute("tellera_CAM_RemoveException", sprmParameters)

                        ' The collection is not cleared here, so UpdateCourseDatesRoom receives
                        ' both @CourseDatesID and @RoomID.
                        sprmParameters.Add("@RoomID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible + 2).Value
                        dacData.Execute("tellera_CAM_UpdateCourseDatesRoom", sprmParameters)
                    Catch ex As Exception
                        blnError = True

                        sprmParameters.Clear()
                        sprmParameters.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible).Value
                        sprmParameters.Add("@Publishing", SqlDbType.Bit).Value = row.Cells(dgvCourseDates.ColumnsVisible + 1).Value
                        sprmParameters.Add("@Error", SqlDbType.NVarChar).Value = ex.Message
                        dacData.Execute("tellera_CAM_UpdatePostPublishException", sprmParameters)
                    End Try
                Next
            Else
                ' Same steps as the loop above, but only over the selected rows.
                For Each row As DataGridViewRow In dgvCourseDates.SelectedRows
                    Try
                        wsCampus.UpdateCourseDate(strToken, CInt(row.Cells(dgvCourseDates.ColumnsVisible).Value), CInt(row.Cells(dgvCourseDates.ColumnsVisible + 2).Value))

                        sprmParameters.Clear()
                        sprmParameters.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible).Value
                        dacData.Execute("tellera_CAM_RemoveException", sprmParameters)

                        sprmParameters.Add("@RoomID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible + 2).Value
                        dacData.Execute("tellera_CAM_UpdateCourseDatesRoom", sprmParameters)
                    Catch ex As Exception
                        blnError = True

                        sprmParameters.Clear()
                        sprmParameters.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells(dgvCourseDates.ColumnsVisible).Value
                        sprmParameters.Add("@Publishing", SqlDbType.Bit).Value = row.Cells(dgvCourseDates.ColumnsVisible + 1).Value
                        sprmParameters.Add("@Error", SqlDbType.NVarChar).Value = ex.Message
                        dacData.Execute("tellera_CAM_UpdatePostPublishException", sprmParameters)
                    End Try
                Next
            End If

            ' The shared PersistConnection flag is reset before disposal. Setting both objects to
            ' Nothing keeps the Finally block from disposing them a second time.
            DataAccessComponent.PersistConnection = False
            dacData.Dispose()
            dacData = Nothing
            wsCampus.Dispose()
            wsCampus = Nothing

            'Refresh grid views
            FillCourseDates()

            If blnError Then
                ' The count is taken before FillCourseDates, so it is of the rows that were
                ' updated.
                If intRowCount = 1 Then
                    MessageBox.Show("Update was not successful.", "Update " & TELLERASettings.SISTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Some or All Updates were not successful.", "Update " & TELLERASettings.SISTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Updates were successful.", "Update " & TELLERASettings.SISTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' Runs when an exception stopped the normal cleanup, so the shared flag is still reset
            ' and the cursor always returns to default.
            If dacData IsNot Nothing Then
                DataAccessComponent.PersistConnection = False
                dacData.Dispose()
            End If
            If wsCampus IsNot Nothing Then wsCampus.Dispose()

            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub SetHistory()

        Try
            ' With no selected row, history is requested for ID 0, which replaces the earlier
            ' history rather than leaving stale rows.
            If dgvCourseDates.RowSelected Is Nothing Then
                'No rooms selected
                dgvHistory.DataSource = LocalList.History(ParentType.ScheduledRoom, 0, False)
            Else
                ' The history key comes from the selected row's "ID" cell.
                dgvHistory.DataSource = LocalList.History(ParentType.ScheduledRoom, CInt(dgvCourseDates.RowSelected.Cells("ID").Value), False)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

End Class
