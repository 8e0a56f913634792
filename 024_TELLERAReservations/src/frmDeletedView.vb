' Shows a deleted reminder, comment or user-defined field read-only, and opens any row of its
' change history in a detail dialog. FillForm reads the item's type and removes the tabs that do
' not apply. It then fills the remaining controls, binds the history grid and copies the audit
' fields. ViewHistory is reached from the View button or a grid double-click. It reads the
' selected row's cells by column name and hands them to a modal history view.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Public Class frmDeletedView

#Region " Constructors "

    ''' <summary>
    ''' The deleted item goes to the base-class constructor; FillForm reads it back through
    ''' TELLERAObject.
    ''' </summary>
    Public Sub New(ByVal objDeletedItem As DeletedItem)

        MyBase.New(objDeletedItem)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Control Event Handlers "

    ''' <summary>
    ''' Both the button and a double-click on the grid go through ViewHistory, so either one needs a
    ''' selected row.
    ''' </summary>
    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click, dgvHistory.DoubleClick
        ViewHistory()
    End Sub

#End Region

    Protected Overrides Sub FillForm()

        Try
            ' The grid's date format is set before any branch binds History, so the history dates
            ' appear in the user's short date-time format.
            dgvHistory.DateFormat = Common.Globals.Variables.TELLERAUser.FormatDateTimeShort

            Select Case CType(TELLERAObject, Reservations.DeletedItem).ItemType

                Case DeletedItem.DeletedItemType.Reminder

                    Me.Text = "Reminder"

                    ' Each branch removes the tabs of the other item types, so only the matching
                    ' tab and, where it applies, History stay visible.
                    Me.tabItem.TabPages.Remove(Me.tabComment)
                    Me.tabItem.TabPages.Remove(Me.tabUDF)

                    txtReminderType.Text = CType(TELLERAObject, Reservations.DeletedItem).TicklerType
                    txtReminderDescription.Text = CType(TELLERAObject, Reservations.DeletedItem).Description
                    txtResponsibleUser.Text = CType(TELLERAObject, Reservations.DeletedItem).ResponsibleUser

                    ' A date equal to Nothing, the type's default, leaves the box empty instead of
                    ' showing a formatted default date.
                    If CType(TELLERAObject, Reservations.DeletedItem).DateDue <> Nothing Then
                        txtDateDue.Text = Format(CType(TELLERAObject, Reservations.DeletedItem).DateDue, Common.Globals.Variables.TELLERAUser.FormatDateShort)
                    End If

                    If CType(TELLERAObject, Reservations.DeletedItem).DateCompleted <> Nothing Then
                        txtDateCompleted.Text = Format(CType(TELLERAObject, Reservations.DeletedItem).DateCompleted, Common.Globals.Variables.TELLERAUser.FormatDateShort)
                    End If
                    txtReminderNotes.Text = CType(TELLERAObject, Reservations.DeletedItem).Notes
                    dgvHistory.DataSource = CType(TELLERAObject, Reservations.DeletedItem).History

                    tabItem.SelectedTab = tabReminder

                Case DeletedItem.DeletedItemType.Comment

                    Me.Text = "Comment"

                    Me.tabItem.TabPages.Remove(Me.tabReminder)
                    Me.tabItem.TabPages.Remove(Me.tabUDF)

                    txtCommentType.Text = CType(TELLERAObject, Reservations.DeletedItem).TicklerType
                    txtCommentDescription.Text = CType(TELLERAObject, Reservations.DeletedItem).Description
                    txtCommentNotes.Text = CType(TELLERAObject, Reservations.DeletedItem).Notes
                    dgvHistory.DataSource = CType(TELLERAObject, Reservations.DeletedItem).History

                    tabItem.SelectedTab = tabComment

                Case DeletedItem.DeletedItemType.UDF

                    Me.Text = "User Defined Field"

                    Me.tabItem.TabPages.Remove(Me.tabReminder)
                    Me.tabItem.TabPages.Remove(Me.tabComment)
                    ' User-defined fields have no history here, so the History tab is removed and
                    ' the grid is never bound.
                    Me.tabItem.TabPages.Remove(Me.tabHistory)

                    txtUDFField.Text = CType(TELLERAObject, Reservations.DeletedItem).UDFField
                    txtUDFValue.Text = CType(TELLERAObject, Reservations.DeletedItem).UDFValue

                    tabItem.SelectedTab = tabUDF

            End Select

            ' The audit values are copied for every item type, after the Select Case.
            Me.DateAdded = Me.TELLERAObject.DateAdded
            Me.AddedBy = Me.TELLERAObject.AddedBy

            Me.DateChanged = Me.TELLERAObject.DateChanged
            Me.ChangedBy = Me.TELLERAObject.ChangedBy

            lblDeletedBy.Text = CType(TELLERAObject, Reservations.DeletedItem).DeletedBy
            ' The deletion time uses the date-time format, while the due and completed dates show
            ' only the date.
            lblDateDeleted.Text = Format(CType(TELLERAObject, Reservations.DeletedItem).DateDeleted, Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)

        Catch ex As Exception
            ' Any failure while filling is passed to ErrorHandler, and controls set before the
            ' failure keep their values.
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ViewHistory()
        Try

            Dim dgvRow As DataGridViewRow = dgvHistory.RowSelected

            If dgvRow Is Nothing Then

                ' No dialog opens; the message reaches the user through ErrorHandler in the Catch
                ' below.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Else

                Me.Cursor = Cursors.WaitCursor

                Dim frmView As New Reservations.frmHistoryView

                With frmView
                    ' Cells are read by column name, so the History data must have columns titled
                    ' Date, Changed By, Field, Old Value and New Value.
                    .DateChanged = CType(dgvRow.Cells("Date").Value, String)
                    .ChangedBy = CType(dgvRow.Cells("Changed By").Value, String)
                    .Field = CType(dgvRow.Cells("Field").Value, String)
                    ' Old and New Value can be empty for a change, so they pass through Nz with
                    ' String.Empty as the fallback before the cast.
                    .OldValue = CType(Nz(dgvRow.Cells("Old Value").Value, String.Empty), String)
                    .NewValue = CType(Nz(dgvRow.Cells("New Value").Value, String.Empty), String)
                    .ShowDialog(Me)
                    ' A form shown with ShowDialog is not disposed on closing, so it is disposed
                    ' here once the dialog returns.
                    .Dispose()
                End With

                Me.Cursor = Cursors.Default

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
