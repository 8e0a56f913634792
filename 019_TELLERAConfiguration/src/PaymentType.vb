' Holds one payment type record and moves it between the screen and the database through a single
' stored procedure, where the EditType parameter selects view, add, edit or delete. Load copies
' the row into the private structure and the inherited audit fields. It also stores the
' procedure's result schema in Columns, which Validated walks to get each column's required flag
' and size. Save validates, writes, and reports a zero result as another user's change. Delete
' refuses while groups or reservations still use the record, and otherwise asks the user to
' confirm.
#Region " Namespaces "

Option Explicit On

#End Region

Public Class PaymentType
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Types "

    ''' <summary>
    ''' Keeps the only field specific to payment types; ID, Active, ChangeCounter and the audit
    ''' fields are inherited from the base object.
    ''' </summary>
    Private Structure stcPaymentType
        Public Description As String
    End Structure

#End Region

#Region " Module Level Variables "

    Private stcCurrentPaymentType As New stcPaymentType
    ''' <summary>
    ''' Created by Load, Save and Delete and cleared again at the end of each, so it holds nothing
    ''' between calls once a method completes.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent

#End Region

#Region " Interface "

#Region " Methods "

    Public Sub New()
        ' New records start Active until Load or the caller changes it.
        MyBase.New(TELLERA.Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular, "tellera_CFG_PaymentType_Edit")
        Active = True
    End Sub

    Public Overrides Sub Load(ByVal intPaymentTypeID As Integer)
        Dim drReader As DataTableReader = Nothing
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent
        sqlParms = dac.ParameterCollection
        With sqlParms
            ' View mode asks the procedure for the single row whose ID matches.
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
            .Add("@ID", SqlDbType.Int).Value = intPaymentTypeID
        End With
        Try
        drReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
        ' The schema of the same result set is kept in Columns, so Validated takes its length and
        ' required rules from the database instead of fixed values.
        Columns = dac.GetSchemaTable(Me.StoredProcedure, sqlParms)
        With drReader
            ' If no row matches, nothing is copied and the object keeps its current values,
            ' including ID.
            If .Read() Then
                ID = CType(drReader("ID"), Integer)
                stcCurrentPaymentType.Description = CType(drReader("Description"), String)
                DateAdded = CType(drReader("DateAdded"), String)
                AddedBy = CType(drReader("AddedBy"), String)
                DateChanged = CType(drReader("DateChanged"), String)
                ChangedBy = CType(drReader("ChangedBy"), String)
                ' ChangeCounter is sent back unchanged by Save, where a zero Success result is
                ' reported as a change made by another user.
                ChangeCounter = CType(drReader("ChangeCounter"), Integer)
                Active = CType(drReader("Active"), Boolean)
            End If
        End With
        Finally
        ' Runs even when ExecuteReader or GetSchemaTable throws; the reader may then still be
        ' Nothing, hence the check.
        If drReader IsNot Nothing Then drReader.Close()

        'Note that the dac is set to nothing using Dispose().  
        'This must be done only when the dac is instantiated locally.
        dac.Dispose()
        dac = Nothing
        sqlParms = Nothing
        drReader = Nothing
        End Try
    End Sub

    Public Overrides Function Save() As Boolean
        Dim intNewRecord As Integer
        Dim intSuccess As Integer
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParms = dac.ParameterCollection()

        ' When validation fails, Validated has already shown the errors, and Save disposes dac and
        ' returns False by default. An ID of 0 marks a record never saved, so it is added; any
        ' other ID updates the existing row.
        If Validated() Then
            'Add record
            If ID = 0 Then
                intNewRecord = Common.Constants.EditType.Add
            Else
                intNewRecord = Common.Constants.EditType.Edit
            End If

            'Add Custom Parameters
            With sqlParms
                .Add("@EditType", SqlDbType.Int).Value = intNewRecord
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentPaymentType.Description
                .Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Active
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            End With
            Dim drReader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
            ' On add the procedure returns the new key in NextCounter, which becomes ID, and a key
            ' of 0 or less counts as failure; on edit it returns a Success value instead.
            If intNewRecord = 1 Then
                If drReader.Read() Then
                    ID = CType(drReader("NextCounter"), Integer)
                    drReader.Close()

                    If ID > 0 Then
                        intSuccess = 1
                    Else
                        intSuccess = 0
                    End If
                End If
            Else
                If drReader.Read() Then
                    intSuccess = CType(drReader("Success"), Integer)
                    drReader.Close()
                End If
            End If

            'Note that the dac is set to nothing using Dispose().  
            'This must be done only when the dac is instantiated locally.
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
            drReader = Nothing

            ' intSuccess starts at 0, so an empty result set also ends here: Invalid is set and
            ' the concurrency message is thrown, with ID left at 0 for a failed add.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If
            Return True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overrides Function Delete(ByVal intPaymentTypeID As Integer) As Boolean
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParms = dac.ParameterCollection

        Try
        ' Resets the error kind before the reference checks add entries to ErrorList.
        ErrorList.ErrorType = 0
        ' Each table with a row whose PayTypeID equals this ID adds an entry labelled with the
        ' given plural title.
        TELLERA.Common.Globals.Functions.CheckForRecords("tblGroup", "PayTypeID", intPaymentTypeID, Name, TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural, ErrorList)
        TELLERA.Common.Globals.Functions.CheckForRecords("tblReservation", "PayTypeID", intPaymentTypeID, Name, "Reservation(s)", ErrorList)
        ' References block the delete outright; only when none exist is the user asked to confirm,
        ' and declining returns False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        ElseIf TELLERA.Common.Globals.Messages.VerifyDelete(Name) Then
            With sqlParms
                .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intPaymentTypeID
            End With
            ' A result of 0 from Execute is treated as failure and thrown; the Finally block still
            ' disposes dac.
            If dac.Execute(Me.StoredProcedure, sqlParms) = 0 Then
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            End If

            sqlParms = Nothing

            Return True
        End If
        Finally
        If dac IsNot Nothing Then dac.Dispose()
        dac = Nothing
        End Try
    End Function

    Public Overrides Function Validated() As Boolean
        Dim strColumnName As String

        ' The base result is not used here; only ErrorList decides the outcome below.
        MyBase.Validated()

        For Each drRow As DataRow In Columns.Rows
            strColumnName = drRow("ColumnName").ToString
            Select Case strColumnName
                Case "Description"
                    ' Required comes from the schema, where a column that does not allow nulls is
                    ' required, and the maximum length comes from ColumnSize.
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentPaymentType.Description, "Description", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                    TELLERA.Common.Globals.Functions.CheckForDuplicates("tblPaymentType", "Description", stcCurrentPaymentType.Description, "ID", ID, ErrorList)
            End Select
            ' Called for every schema column, not only the ones validated above.
            SetSelectedField(CType(drRow("ColumnName"), String))
        Next
        ' Returns True only when no errors exist; otherwise the list is shown and the function
        ' falls through to False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

#End Region

#Region " Properties "

    Public Property Description() As String
        Get
            Return stcCurrentPaymentType.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentType.Description = Value
        End Set
    End Property

#End Region

#End Region

End Class
