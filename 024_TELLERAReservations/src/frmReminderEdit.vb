' Edits one Reminder in a dialog: its controls are filled from the object, and picking a reminder
' type can reset the notes, description and due date from that type's row, and the edited values
' are copied back onto the object. A history grid lists past changes, and any row can be opened in
' its own viewer. The go-to button closes the form with OK and sets a flag that callers read
' through GoToReminder to tell that exit apart from a normal save.
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmReminderEdit
    Inherits EditForm

    ''' <summary>
    ''' Set only by the go-to button; stays False for every other way of closing.
    ''' </summary>
    Private blnGoTo As Boolean
    ''' <summary>
    ''' Lets FormActivated apply the new-reminder defaults on the first activation only, so
    ''' returning to the form later does not wipe the user's choices.
    ''' </summary>
    Private blnActivated As Boolean

    Public Sub New(ByVal objReminder As Reminder)
        MyBase.New(objReminder)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Properties"

    Public ReadOnly Property GoToReminder() As Boolean
        Get
            Return blnGoTo
        End Get
    End Property

#End Region

#Region "Control Methods"

    ''' <summary>
    ''' Both events run the full reset, so a type typed in and validated changes notes and due date
    ''' the same way a list pick does.
    ''' </summary>
    Private Sub cboReminderType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboReminderType.SelectionChangeCommitted, cboReminderType.SelectedValueValidated
        SetReminder()
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnView.Click, dgvHistory.DoubleClick
        ViewHistory()
    End Sub

    Private Sub btnGoTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoTo.Click
        blnGoTo = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Chains to the other constructor first, so InitializeComponent has created btnGoTo before its
    ''' visibility is set.
    ''' </summary>
    Public Sub New(ByVal objReminder As Reminder, ByVal blnHideGoTo As Boolean)
        Me.New(objReminder)
        btnGoTo.Visible = Not blnHideGoTo
    End Sub

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()

            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            cboReminderType.SelectedValue = CType(TELLERAObject, Reminder).TicklerTypeID
            cboResponsibleUser.SelectedValue = CType(TELLERAObject, Reminder).ResponsibleUserID
            calDateDue.DateSelected = CType(TELLERAObject, Reminder).DateDue
            calDateCompleted.DateSelected = CType(TELLERAObject, Reminder).DateCompleted
            txtNotes.Text = CType(TELLERAObject, Reminder).Notes

            AddSpellCheckControls(txtDescription, txtNotes)

            ' Existing reminders get SetReminder(False) so panels follow the type without
            ' overwriting the saved notes and due date; new reminders are set up in FormActivated
            ' instead.
            If CType(TELLERAObject, Reminder).ID <> 0 Then
                SetReminder(False)
            End If
            ' Must come after SetReminder, which clears txtDescription.
            txtDescription.Text = CType(TELLERAObject, Reminder).Description

            dgvHistory.DataSource = LocalList.History(Constants.ParentType.Tickler, CType(TELLERAObject, Reminder).ID, False)
            ' Reminders whose parent is itself a reminder never offer go-to; other parents depend
            ' on the user's security access for that parent kind.
            Select Case CType(TELLERAObject, Reminder).ParentTypeID
                Case Constants.ParentType.Reminder
                    btnGoTo.Enabled = False
                Case Constants.ParentType.Inventory
                    btnGoTo.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.InventoryTicklerGoTo)
                Case Else
                    btnGoTo.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.ReminderGoTo)
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FormActivated()
        MyBase.FormActivated()
        Try

            ' ID 0 marks an unsaved reminder, which starts with no type and the current user as
            ' responsible.
            If Not blnActivated AndAlso TELLERAObject.ID = 0 Then
                cboReminderType.SelectNothing()
                cboResponsibleUser.SelectedValue = Variables.TELLERAUser.ID

                SetReminder()
            End If

            blnActivated = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetReminder()
        SetReminder(True)
    End Sub

    Private Sub SetReminder(ByVal blnUpdateFields As Boolean)
        Try
            ' Cleared on every call, including when no type is selected.
            txtDescription.Text = String.Empty
            If cboReminderType.CheckValueSelected() = Constants.EMSIDNothing Then
                pnlTempDescription.Enabled = False
                pnlReminder.Enabled = False
            Else
                ' This one type value enables the free-text description panel and leaves the due
                ' date alone.
                If cboReminderType.SelectedValue = -36 Then
                    pnlTempDescription.Enabled = True
                    If blnUpdateFields Then
                        txtNotes.Text = String.Empty
                    End If
                Else
                    pnlTempDescription.Enabled = False
                    Dim drv As DataRowView
                    With cboReminderType

                        ' The selected item is the type's data row, which supplies DefaultNote,
                        ' DueDateCalcMethod and DaysAllowed.
                        drv = CType(CType(cboReminderType, System.Windows.Forms.ComboBox).SelectedItem, DataRowView)
                        If blnUpdateFields Then
                            txtNotes.Text = CType(Nz(drv("DefaultNote"), String.Empty), String)
                            ' Event-offset types count back from the event date: event date 10
                            ' March with DaysAllowed 3 gives 7 March.
                            If drv("DueDateCalcMethod") = Constants.ReminderDueDateCalcMethod.EventDateOffset Then
                                If CType(TELLERAObject, Reminder).EventDate <> Date.MinValue Then
                                    calDateDue.DateSelected = CType(TELLERAObject, Reminder).EventDate.AddDays(drv("DaysAllowed") * -1)
                                Else
                                    ' With no event date there is nothing to count back from, so
                                    ' the due date is set to Date.MinValue.
                                    calDateDue.DateSelected = Date.MinValue
                                End If
                            Else
                                ' Other types count forward from GetTodayOffSet, so DaysAllowed 5
                                ' gives a date five days after it.
                                calDateDue.DateSelected = GetTodayOffSet().AddDays(drv("DaysAllowed"))
                            End If
                        End If
                    End With
                End If
                pnlReminder.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ViewHistory()
        Try
            Dim dgr As DataGridViewRow = dgvHistory.RowSelected
            ' Having no selected row is reported through the same ErrorHandler path as other
            ' failures.
            If dgr Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Dim frm As frmHistoryView
            Cursor = Cursors.WaitCursor

            frm = New frmHistoryView
            With frm
                ' Cell names must match the column names of the history list bound in FillForm.
                .DateChanged = dgr.Cells("Date").Value
                .ChangedBy = dgr.Cells("Changed By").Value
                .Field = dgr.Cells("Field").Value
                .OldValue = Nz(dgr.Cells("Old Value").Value, String.Empty)
                .NewValue = Nz(dgr.Cells("New Value").Value, String.Empty)
            End With

            frm.ShowDialog(Me)
            frm.Dispose()

            Cursor = Cursors.Default
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors FillForm in reverse, writing each control back onto the Reminder; unlike the other
    ''' methods, it has no error handling here.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, Reminder).TicklerTypeID = cboReminderType.CheckValueSelected
        CType(TELLERAObject, Reminder).Description = txtDescription.Text

        CType(TELLERAObject, Reminder).ResponsibleUserID = cboResponsibleUser.CheckValueSelected()
        CType(TELLERAObject, Reminder).DateDue = calDateDue.DateSelected
        CType(TELLERAObject, Reminder).DateCompleted = calDateCompleted.DateSelected
        CType(TELLERAObject, Reminder).Notes = txtNotes.Text
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboReminderType.DataSource = List.ReminderTypes(False, True)
        ' The reminder's current responsible user ID is passed along with the request for the user
        ' list.
        cboResponsibleUser.DataSource = List.Users(False, CType(TELLERAObject, Reminder).ResponsibleUserID)
    End Sub

#End Region

End Class
