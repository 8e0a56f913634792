' Models a reminder tied to a parent record, keeping its fields in a private structure and
' persisting through the stored procedure given to the base constructor. Every operation selects
' its action with @EditType. Load fills the structure, the base audit fields and the Columns
' schema. Validated uses that schema for required and length checks before Save inserts or updates
' by ID, sending ChangeCounter for concurrency. Delete asks for confirmation unless forced.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports System.Data.SqlClient

''' <summary>
''' A reminder attached to a parent record by parent type and ID, loaded, saved and deleted through
''' the tellera_RES_Reminder_Edit procedure.
''' </summary>
Public Class Reminder
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    'STANDARD --> Private members go here...
    Private stcCurrentReminder As stcReminder
    ''' <summary>
    ''' Created at the start of each data operation and disposed and cleared at its end, so no
    ''' connection is held between calls.
    ''' </summary>
    Private dac As Common.DataAccessComponent
    ''' <summary>
    ''' EventDate lives outside the structure, so Load, Save and Validated never touch it.
    ''' </summary>
    Private dteEventDate As Date

    Public Property ParentTypeID As ParentType
        Get
            Return stcCurrentReminder.ParentTypeID
        End Get
        Set(ByVal intParentTypeID As ParentType)
            stcCurrentReminder.ParentTypeID = intParentTypeID
        End Set
    End Property
    Public Property ParentID As Integer
        Get
            Return stcCurrentReminder.ParentID
        End Get
        Set(ByVal intParentID As Integer)
            stcCurrentReminder.ParentID = intParentID
        End Set
    End Property
    Public Property TicklerTypeID As Integer
        Get
            Return stcCurrentReminder.TicklerTypeID
        End Get
        Set(ByVal intTicklerTypeID As Integer)
            stcCurrentReminder.TicklerTypeID = intTicklerTypeID
        End Set
    End Property
    Public Property Description As String
        Get
            Return stcCurrentReminder.Description
        End Get
        Set(ByVal strDescription As String)
            stcCurrentReminder.Description = strDescription
        End Set
    End Property
    Public Property DateDue As Date
        Get
            Return stcCurrentReminder.DateDue
        End Get
        Set(ByVal datDateDue As Date)
            stcCurrentReminder.DateDue = datDateDue
        End Set
    End Property
    Public Property DateCompleted As Date
        Get
            Return stcCurrentReminder.DateCompleted
        End Get
        Set(ByVal datDateCompleted As Date)
            stcCurrentReminder.DateCompleted = datDateCompleted
        End Set
    End Property
    Public Property ResponsibleUserID As Integer
        Get
            Return stcCurrentReminder.ResponsibleUserID
        End Get
        Set(ByVal intResponsibleUserID As Integer)
            stcCurrentReminder.ResponsibleUserID = intResponsibleUserID
        End Set
    End Property
    Public Property Notes As String
        Get
            Return stcCurrentReminder.Notes
        End Get
        Set(ByVal strNotes As String)
            stcCurrentReminder.Notes = strNotes
        End Set
    End Property
    Public Property EventDate As Date
        Get
            Return dteEventDate
        End Get
        Set(ByVal value As Date)
            dteEventDate = value
        End Set
    End Property


    'STANDARD --> Constructor goes here...
    Public Sub New()
        ' The name passed here is what VerifyDelete shows when asking to delete. A new reminder
        ' has no parent and belongs to the current user.
        MyBase.New("Reminder", "tellera_RES_Reminder_Edit")
        stcCurrentReminder.ParentTypeID = ParentType.None
        stcCurrentReminder.ResponsibleUserID = TELLERAUser.ID
    End Sub
    Public Sub New(ByVal intParentType As ParentType, ByVal intParentID As Integer)
        ' Runs the default constructor first, so the base name and procedure are set before the
        ' parent is applied.
        Me.New()
        stcCurrentReminder.ParentTypeID = intParentType
        stcCurrentReminder.ParentID = intParentID
        stcCurrentReminder.ResponsibleUserID = TELLERAUser.ID

    End Sub

    'STANDARD --> Structures go here...
    Private Structure stcReminder
        Dim ParentTypeID As ParentType
        Dim ParentID As Integer
        Dim TicklerTypeID As Integer
        Dim Description As String
        Dim DateDue As Date
        Dim DateCompleted As Date
        Dim ResponsibleUserID As Integer
        Dim Notes As String
    End Structure

    'STANDARD --> Public methods go here...
    Public Overrides Sub Load(ByVal intReminderID As Integer)
        dac = New DataAccessComponent
        Dim dtrReminder As DataTableReader
        Dim prmReminder As SqlParameterCollection

        prmReminder = dac.ParameterCollection
        prmReminder.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmReminder.Add("@ID", SqlDbType.Int).Value = intReminderID

        ' Only the first row is read. When no row comes back, the structure and ID keep whatever
        ' they held before.
        dtrReminder = dac.ExecuteReader(StoredProcedure, prmReminder)

        ' Validated walks this schema for column names, sizes and nullability, so validation rules
        ' follow the database definition.
        Columns = dac.GetSchemaTable(StoredProcedure, prmReminder)

        If dtrReminder.Read Then

            ' The base audit fields are read without Nz, so these columns are expected to be
            ' non-null.
            MyBase.ID = dtrReminder("ID")

            stcCurrentReminder.ParentTypeID = dtrReminder("ParentTypeID")
            stcCurrentReminder.ParentID = dtrReminder("ParentID")
            stcCurrentReminder.TicklerTypeID = dtrReminder("TicklerTypeID")
            stcCurrentReminder.Description = Nz(dtrReminder("Description"), String.Empty)
            stcCurrentReminder.DateDue = Nz(dtrReminder("DateDue"))
            stcCurrentReminder.DateCompleted = Nz(dtrReminder("DateCompleted"))
            stcCurrentReminder.ResponsibleUserID = dtrReminder("ResponsibleUserID")
            stcCurrentReminder.Notes = Nz(dtrReminder("Notes"), String.Empty)

            MyBase.DateAdded = dtrReminder("DateAdded")
            MyBase.AddedBy = dtrReminder("AddedBy")
            MyBase.DateChanged = dtrReminder("DateChanged")
            MyBase.ChangedBy = dtrReminder("ChangedBy")
            MyBase.ChangeCounter = dtrReminder("ChangeCounter")

        End If

        dtrReminder.Close()
        dac.Dispose()
        dac = Nothing
        prmReminder = Nothing
        dtrReminder = Nothing

    End Sub

    Public Overrides Function Save() As Boolean
        dac = New DataAccessComponent(True)
        Dim prmReminder As SqlParameterCollection
        Dim dtrReminder As DataTableReader
        Dim intEditType As Integer
        Dim intResults As Integer

        prmReminder = dac.ParameterCollection

        ' When validation fails, the error list has already been shown, and Save disposes the
        ' component and returns the Boolean default, False.
        If Validated() Then

            ' An ID of 0 marks a record never saved, which selects insert, and Load's ID makes
            ' later saves update.
            If MyBase.ID = 0 Then
                intEditType = EditType.Insert
            Else
                intEditType = EditType.Update
            End If

            prmReminder.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmReminder.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            prmReminder.Add("@ParentTypeID", SqlDbType.Int).Value = stcCurrentReminder.ParentTypeID
            prmReminder.Add("@ParentID", SqlDbType.Int).Value = stcCurrentReminder.ParentID
            prmReminder.Add("@TicklerTypeID", SqlDbType.Int).Value = stcCurrentReminder.TicklerTypeID
            prmReminder.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentReminder.Description
            prmReminder.Add("@DateDue", SqlDbType.DateTime).Value = stcCurrentReminder.DateDue
            ' A default date or 1/1/1900 leaves @DateCompleted out entirely, so the procedure
            ' applies its own value for an uncompleted reminder.
            If stcCurrentReminder.DateCompleted <> Nothing AndAlso stcCurrentReminder.DateCompleted <> Date.Parse("1/1/1900") Then prmReminder.Add("@DateCompleted", SqlDbType.DateTime).Value = stcCurrentReminder.DateCompleted
            prmReminder.Add("@ResponsibleUserID", SqlDbType.Int).Value = stcCurrentReminder.ResponsibleUserID
            prmReminder.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentReminder.Notes
            prmReminder.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' Sent with every save. The update returns a Success value, and a 0 is reported as
            ' another user's change.
            prmReminder.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

            dtrReminder = dac.ExecuteReader(StoredProcedure, prmReminder)

            ' An insert returns the new key in NextCounter. (MyBase.ID > 0) converts True to -1,
            ' so ID 57 gives -1 (success) while ID 0 gives 0 and raises the exception below.
            If intEditType = EditType.Insert Then
                If dtrReminder.Read Then
                    MyBase.ID = dtrReminder("NextCounter")
                    dtrReminder.Close()
                    intResults = (MyBase.ID > 0)
                End If
            Else
                If dtrReminder.Read Then
                    intResults = dtrReminder("Success")
                    dtrReminder.Close()
                End If
            End If

            dac.Dispose()
            dac = Nothing
            prmReminder = Nothing
            dtrReminder = Nothing

            ' intResults also stays 0 when the procedure returns no row, so that case raises the
            ' same concurrency message.
            If intResults = 0 Then
                ' The object is marked invalid before the exception leaves Save.
                MyBase.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            Else
                Return True
            End If

        Else
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    Public Overrides Function Delete(ByVal intReminderID As Integer) As Boolean
        ' Not forced, so the user is asked to confirm.
        Return Delete(intReminderID, False)
    End Function
    Public Overloads Function Delete(ByVal intReminderID As Integer, ByVal blnForceDelete As Boolean) As Boolean
        dac = New DataAccessComponent(True)
        Dim prmReminder As SqlParameterCollection

        prmReminder = dac.ParameterCollection

        ' A declined confirmation disposes the component and returns the Boolean default, False,
        ' without touching the database.
        If blnForceDelete OrElse VerifyDelete(MyBase.Name) Then

            prmReminder.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            prmReminder.Add("@ID", SqlDbType.Int).Value = intReminderID
            prmReminder.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            ' Execute returning 0 is treated as a failed delete and raises an exception after
            ' releasing the component.
            If dac.Execute(StoredProcedure, prmReminder) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            prmReminder = Nothing

            Return True

        Else
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    Public Overrides Function Validated() As Boolean

        ' The base check runs first, and the field checks below add their errors to the same
        ' MyBase.ErrorList.
        MyBase.Validated()

        ' Only columns present in the schema are checked, and each name maps to one field rule.
        For Each drwTemp As DataRow In MyBase.Columns.Rows
            Select Case drwTemp("ColumnName").ToString
                Case "TicklerTypeID"
                    ValidateFieldComboBox(stcCurrentReminder.TicklerTypeID, "Reminder Type", MyBase.ErrorList)
                Case "Description"
                    ' A reminder type of -36 makes Description required whatever the column's
                    ' nullability says.
                    If stcCurrentReminder.TicklerTypeID = -36 Then
                        ValidateFieldString(stcCurrentReminder.Description, "Description", True, drwTemp("ColumnSize"), MyBase.ErrorList)
                    Else
                        ValidateFieldString(stcCurrentReminder.Description, "Description", Not drwTemp("AllowDBNull"), drwTemp("ColumnSize"), MyBase.ErrorList)
                    End If
                Case "ResponsibleUserID"
                    ValidateFieldComboBox(stcCurrentReminder.ResponsibleUserID, "Responsible User", MyBase.ErrorList)
                Case "DateDue"
                    ' DateDue is always required, unlike DateCompleted, which follows the column's
                    ' AllowDBNull.
                    ValidateFieldDate(stcCurrentReminder.DateDue, "Date Due", True, MyBase.ErrorList)
                Case "DateCompleted"
                    ValidateFieldDate(stcCurrentReminder.DateCompleted, "Date Completed", Not drwTemp("AllowDBNull"), MyBase.ErrorList)
                Case "Notes"
                    ValidateFieldString(stcCurrentReminder.Notes, "Notes", Not drwTemp("AllowDBNull"), drwTemp("ColumnSize"), MyBase.ErrorList)
            End Select
            ' Runs for every schema column, including ones no Case handles.
            SetSelectedField(drwTemp("ColumnName"))
        Next

        ' With errors the list is shown and the function returns the Boolean default, False, which
        ' Save relies on.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If

    End Function

End Class
