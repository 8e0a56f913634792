' Edit form for a reminder type. FillForm copies the object's due-date method, description, days
' allowed, internal flag and default note into the controls, and GetFieldValues writes the same
' five values back after the base class has handled its own fields. SetFieldDataSources binds the
' due-date combo to the fixed list built by DueDateCalcMethods. FillForm's SelectedValue can only
' pick an entry once that list is bound.
Imports TELLERA.Common.Constants

Public Class frmReminderTypeEdit

    Public Sub New(ByVal objReminderType As ReminderType)
        MyBase.New(objReminderType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Windows Form Code "

    'Method to set control values
    Protected Overrides Sub FillForm()
        Try
            ' The wait cursor covers the base fill and the spell-check setup, and the Finally
            ' block restores the default cursor even when ErrorHandler has handled an exception.
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            cboDueDateCalcMethod.SelectedValue = CType(TELLERAObject, ReminderType).DueDateCalcMethod
            txtDescription.Text = CType(TELLERAObject, ReminderType).Description
            txtDaysAllowed.Value = CType(TELLERAObject, ReminderType).DaysAllowed
            chkInternal.Checked = CType(TELLERAObject, ReminderType).[Internal]
            txtNotes.Text = CType(TELLERAObject, ReminderType).DefaultNote

            'Set any additional controls with Spell Check
            Me.AddSpellCheckControls(txtDescription, txtNotes)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-row in-memory table that pairs display text with the ReminderDueDateCalcMethod
    ''' values, stored in an Int32 column.
    ''' </summary>
    Private Function DueDateCalcMethods() As DataView
        Dim Table As New DataTable("Data")
        Dim View As New DataView
        Table.Columns.Add("Description", Type.GetType("System.String"))
        Table.Columns.Add("ID", Type.GetType("System.Int32"))

        Dim Row As DataRow
        Row = Table.NewRow
        ' Row(0) is the Description column and Row(1) is ID, following the order in which the
        ' columns were added.
        Row(0) = "Reminder Added Date"
        Row(1) = ReminderDueDateCalcMethod.ReminderAddedDate
        Table.Rows.Add(Row)

        Row = Table.NewRow
        Row(0) = "Event Date"
        Row(1) = ReminderDueDateCalcMethod.EventDate
        Table.Rows.Add(Row)

        View.Table = Table
        ' Blocking new and deleted rows keeps the combo limited to these two calculation methods.
        View.AllowNew = False
        View.AllowDelete = False
        Return View
    End Function

    ' Update the TELLERAObject property values
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, ReminderType).Description = txtDescription.Text
        CType(TELLERAObject, ReminderType).DaysAllowed = txtDaysAllowed.Value
        CType(TELLERAObject, ReminderType).DueDateCalcMethod = cboDueDateCalcMethod.CheckValueSelected
        CType(TELLERAObject, ReminderType).Internal = chkInternal.Checked
        CType(TELLERAObject, ReminderType).DefaultNote = txtNotes.Text
    End Sub

    'Setup the combo boxes
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        cboDueDateCalcMethod.DataSource = DueDateCalcMethods()
    End Sub


#End Region


End Class
