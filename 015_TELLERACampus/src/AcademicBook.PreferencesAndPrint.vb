' Persists the academic book's preferences, rebuilds the book, switches between the room and
' instructor filters, prints, and opens one room's booking details. SetFilter shows the matching
' filter panel and then calls ResetBook. PrintBook shows a picker over the rooms already loaded
' and builds one report per picked ID from private copies of the room and booking tables. ViewRoom
' queries one week of bookings for a room. All five routines pass exceptions to
' Functions.ErrorHandler.
#Region "Imports"

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Data
Imports TELLERA.Reservations
Imports Functions = TELLERA.Common.Globals.Functions
Imports Variables = TELLERA.Common.Globals.Variables

#End Region

Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

#Region "Private Variables"

#End Region

#Region "Controls"

#End Region

#Region "Business Objects"

    ''' <summary>
    ''' Copies the current selections into the user's academic book settings. The view type and
    ''' building are stored only when the user is not prompted at startup. The building is also
    ''' skipped when the combo shows no text, so an empty combo leaves the saved building untouched.
    ''' Time zone and date are always stored.
    ''' </summary>
    Private Sub SavePreferences()
        Try

            If Not Variables.TELLERAUser.AcademicBookStartupAlwaysPrompt Then
                Variables.TELLERAUser.AcademicBookViewType = Me.mcbBuilding.BuildingViewType
            End If

            If Not Me.mcbBuilding.Text = String.Empty AndAlso Not Variables.TELLERAUser.AcademicBookStartupAlwaysPrompt Then
                Variables.TELLERAUser.AcademicBookBuildingID = Me.mcbBuilding.SelectedValue
            End If

            Variables.TELLERAUser.AcademicBookTimeZone = Me.mcbTimeZone.SelectedValue
            Variables.TELLERAUser.AcademicBookDate = Me.mdtDate.DateSelected

        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the book from the current controls in this order: date, then rooms, then bookings
    ''' for the highlighted room if there is one, otherwise holidays only.
    ''' </summary>
    Private Sub ResetBook()
        Try
            SetDate()
            FillRooms()

            If Me.lblHighlightedRoom IsNot Nothing Then
                FillBookings(Me.lblHighlightedRoom)
            Else
                SetHolidays()
            End If
            ' The Contains checks stop repeated resets from stacking prefixes such as "Scenario:
            ' Scenario: ...". The subject prefix uses the configured singular title.
            If Not Me.mcbScenario.LabelText.Contains("Scenario: ") Then Me.mcbScenario.LabelText = "Scenario: " & Me.mcbScenario.LabelText
            If Not Me.mcbSubjects.LabelText.Contains(Variables.TELLERASettings.SubjectTitleSingular & ": ") Then Me.mcbSubjects.LabelText = Variables.TELLERASettings.SubjectTitleSingular & ": " & Me.mcbSubjects.LabelText

        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the panel for whichever filter radio button is checked and rebuilds the book. If
    ''' neither button is checked, nothing changes.
    ''' </summary>
    Private Sub SetFilter()
        Try

            If Me.rdoRoom.Checked Then
                Me.pnlRoomFilter.Visible = True
                Me.pnlInstructorFilter.Visible = False
                ResetBook()
            ElseIf Me.rdoInstructor.Checked Then
                Me.pnlRoomFilter.Visible = False
                Me.pnlInstructorFilter.Visible = True
                ResetBook()
            End If

        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The first picked item becomes the report handed to the preview form, and every later pick
    ''' goes into the merge list. The picker's selection order therefore sets the page order.
    ''' </summary>
    Private Sub PrintBook()
        Dim frmPicker As frmAcademicBookPrintPicker = Nothing
        Try
            ' Until rooms have been loaded there is nothing to print, and this exception goes
            ' straight to the Catch block below.
            If dvwRooms Is Nothing Then Throw New Exception("No data to print.", Variables.TELLERAException)

            Dim dvwTerm As DataRowView = mcbTerm.SelectedItem

            frmPicker = New frmAcademicBookPrintPicker
            If lblHighlightedRoom IsNot Nothing Then frmPicker.SelectedID = lblHighlightedRoom.RoomID
            frmPicker.Items = dvwRooms
            frmPicker.Instructors = rdoInstructor.Checked
            If frmPicker.ShowDialog(FindForm.ParentForm) = DialogResult.OK Then

                Dim rptFirst As rptAcademicBook = Nothing
                Dim rptMerged As rptAcademicBook = Nothing
                Dim mergeReports As New List(Of DataDynamics.ActiveReports.ActiveReport)
                For Each item As Integer In frmPicker.SelectedItems
                    Cursor.Current = Cursors.WaitCursor

                    ' Each report gets its own copies of the tables, so the per-item RowFilter
                    ' below does not disturb the on-screen views or the other reports. A new
                    ' DataView starts unsorted, so the sort is copied across.
                    Dim rooms As New DataView(dvwRooms.Table.Copy)
                    Dim bookings As New DataView(dvwBookings.Table.Copy)
                    rooms.Sort = dvwRooms.Sort
                    bookings.Sort = dvwBookings.Sort

                    rooms.RowFilter = "ID = " & item
                    If rdoRoom.Checked Then
                        ' Keeps bookings that start before the start date plus 6 days plus
                        ' intDayStartHour + 24 hours. With intDayStartHour 7, a Monday midnight
                        ' start gives a cutoff of the next Monday at 07:00. Room mode also
                        ' requires room access or viewability and matches AssociatedRoomID, while
                        ' instructor mode matches InstructorID.
                        bookings.RowFilter = "DisplayTimeBookingStart < '" & dteStartDate.AddDays(6).AddHours(intDayStartHour + 24) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & item
                    Else
                        bookings.RowFilter = "DisplayTimeBookingStart < '" & dteStartDate.AddDays(6).AddHours(intDayStartHour + 24) & "' AND InstructorID = " & item
                    End If

                    If rptFirst Is Nothing Then

                        rptFirst = New rptAcademicBook
                        rptFirst.DataSource = rooms
                        rptFirst.StartDate = mdtDate.DateSelected
                        rptFirst.StartHour = frmPicker.StartHour
                        rptFirst.Hours = frmPicker.Hours
                        rptFirst.RoomCode = (Variables.TELLERAUser.AcademicBookRoomDisplay = RoomDisplay.RoomCode)
                        rptFirst.DisplayText = Me.strDisplayText
                        rptFirst.Bookings = bookings
                        rptFirst.InstructorBook = Me.rdoInstructor.Checked
                        Dim margins As DataDynamics.ActiveReports.Document.Margins
                        If Variables.TELLERAUser.PaperSize = PaperSize.Metric Then
                            margins = New DataDynamics.ActiveReports.Document.Margins(0.25F, 0.25, 0.25F, 0.25F)
                            rptFirst.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
                        Else
                            margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25F, 0.4F, 0.25F)
                            rptFirst.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
                        End If
                        rptFirst.PageSettings.Margins = margins
                        ' A nonzero Published value on the selected term row marks the report as
                        ' published. With no term selected, the flag is left unset.
                        If dvwTerm IsNot Nothing AndAlso dvwTerm("Published") <> 0 Then rptFirst.Published = True
                    Else
                        rptMerged = New rptAcademicBook
                        rptMerged.DataSource = rooms
                        rptMerged.StartDate = mdtDate.DateSelected
                        rptMerged.StartHour = frmPicker.StartHour
                        rptMerged.Hours = frmPicker.Hours
                        rptMerged.RoomCode = (Variables.TELLERAUser.AcademicBookRoomDisplay = RoomDisplay.RoomCode)
                        rptMerged.DisplayText = Me.strDisplayText
                        rptMerged.Bookings = bookings
                        rptMerged.InstructorBook = Me.rdoInstructor.Checked
                        Dim margins As DataDynamics.ActiveReports.Document.Margins
                        If Variables.TELLERAUser.PaperSize = PaperSize.Metric Then
                            margins = New DataDynamics.ActiveReports.Document.Margins(0.25F, 0.25, 0.25F, 0.25F)
                            rptMerged.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
                        Else
                            margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25F, 0.4F, 0.25F)
                            rptMerged.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
                        End If
                        rptMerged.PageSettings.Margins = margins
                        If dvwTerm IsNot Nothing AndAlso dvwTerm("Published") <> 0 Then rptMerged.Published = True
                        mergeReports.Add(rptMerged)
                    End If
                Next

                ' The preview opens as a child of the same MDI parent as the form hosting this
                ' control.
                Dim viewer As New ReportPreviewForm(rptFirst)
                viewer.MdiParent = CType(Me.ParentForm, GenericForm).MdiParent
                viewer.MergeReports = mergeReports
                viewer.Show()
            End If
            ' Setting the reference to Nothing after disposing keeps the Finally block from
            ' disposing it a second time. The Finally block still disposes it when an exception
            ' skips these lines.
            frmPicker.Dispose()
            frmPicker = Nothing

        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Restores the cursor that was set to wait inside the loop, whether printing succeeded
            ' or failed.
            Cursor.Current = Cursors.Default
            If frmPicker IsNot Nothing Then frmPicker.Dispose()
        End Try
    End Sub

    Private Sub ViewRoom(ByVal intRoomID As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim dac As New DataAccessComponent
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                Dim dteStartDate As Date = Me.mdtDate.DateSelected
                ' Six days plus 1439 minutes ends one minute before the eighth day begins, so a
                ' Monday 00:00 start gives an end of Sunday 23:59.
                Dim dteEndDate As Date = dteStartDate.AddDays(6).AddMinutes(1439)
                .Add("@RoomID", SqlDbType.Int).Value = intRoomID
                .Add("@StartDate", SqlDbType.DateTime).Value = dteStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dteEndDate
                Dim dvwMatchingReservations As DataView = dac.Retrieve("tellera_RES_RoomInfo_Bookings", "Date", prm)

                ' Any existing info form that the MDI parent's GetForm finds for this room is
                ' closed, and a new one is opened with the fresh results. With no MDI parent, the
                ' lookup is skipped and the new form opens without one.
                Dim frmInfo As frmRoomInfo = If(Me.ParentForm.MdiParent Is Nothing, Nothing, CType(CType(Me.ParentForm.MdiParent, BaseForm).GetForm(New frmRoomInfo(intRoomID, dvwMatchingReservations, True)), frmRoomInfo))
                If frmInfo IsNot Nothing Then frmInfo.Close()
                frmInfo = New frmRoomInfo(intRoomID, dvwMatchingReservations, True)
                frmInfo.MdiParent = Me.ParentForm.MdiParent
                frmInfo.Show()
            End With

        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Control Events"

#End Region


#Region "Custom Events"

    Public Delegate Sub UpdatedEventHandler()

#End Region

End Class
