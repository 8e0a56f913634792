' Loads, validates, saves and deletes one production-area record, which holds a category ID and a
' description, through a single stored procedure whose branch is chosen by an @EditType parameter.
' Load reads the row and also fetches the procedure's schema into Columns, and Validated reads the
' Description column's size and nullability from that schema. Save validates first, then inserts
' when ID is 0 or updates otherwise, and sends ChangeCounter so that a zero result can be reported
' as a conflicting edit by another user. Delete refuses when production items still refer to the
' area and asks the user to confirm. Load, Save and Delete each create a new data-access component
' in the shared dac field and dispose it before they return normally or throw their own error.
Option Strict On
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data


Public Class ProductionArea
    Inherits TELLERA.Common.BaseObjects.TELLERAObject


#Region " Private Members "

    ''' <summary>
    ''' Holds the two fields specific to this record; the ID, audit, Active and ChangeCounter values
    ''' it is saved with are kept as separate members.
    ''' </summary>
    Private Structure stcProductionArea
        Dim CategoryID As Integer
        Dim Description As String
    End Structure

    Private stcCurrentProductionArea As stcProductionArea
    ''' <summary>
    ''' Shared by Load, Save and Delete; each sets it to a new component and sets it back to Nothing
    ''' when it finishes normally.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent

#End Region

#Region " Properties "


  Public Property CategoryID() As Integer
    Get
      Return Me.stcCurrentProductionArea.CategoryID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentProductionArea.CategoryID = Value
    End Set
  End Property

  Public Property Description() As String
    Get
      Return Me.stcCurrentProductionArea.Description
    End Get
    Set(ByVal Value As String)
      stcCurrentProductionArea.Description = Value
    End Set
  End Property


#End Region

#Region " Constructors "

    Public Sub New()

        ' The base constructor receives a display name and the name of the stored procedure used
        ' for every edit.
        MyBase.New("Production Area", "tellera_CFG_ProductionArea_Edit")
        'Initialize variables and structures for this object
        Active = True   'Initialize to True

    End Sub

#End Region


#Region " Overridden Methods "

    Public Overrides Sub Load(ByVal intProductionAreaID As Integer)

        'Object Specific 
        Dim rdr As DataTableReader
        Dim objpar As SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)

        objpar = dac.ParameterCollection
        ' One procedure serves load, insert, update and delete, so @EditType must always be sent
        ' with the matching value.
        objpar.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        objpar.Add("@ID", SqlDbType.Int).Value = intProductionAreaID

        rdr = dac.ExecuteReader(StoredProcedure, objpar)

        ' Validated takes Description's maximum length and AllowDBNull flag from this schema.
        Columns = dac.GetSchemaTable(StoredProcedure, objpar)

        ' If no row matches the ID, the fields keep their earlier values and no error is raised.
        If rdr.Read Then

            ID = CInt(rdr.Item("ID"))
            stcCurrentProductionArea.CategoryID = CInt(rdr.Item("CategoryID"))
            stcCurrentProductionArea.Description = CStr(rdr.Item("Description"))
            ' The audit dates are kept as text, formatted with the current user's short date-time
            ' pattern.
            DateAdded = CStr(Format(rdr.Item("DateAdded"), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
            AddedBy = CStr(rdr.Item("AddedBy"))
            DateChanged = CStr(Format(rdr.Item("DateChanged"), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort))
            ChangedBy = CStr(rdr.Item("ChangedBy"))
            Active = CBool(rdr.Item("Active"))
            ChangeCounter = CInt(rdr.Item("ChangeCounter"))

        End If

        rdr.Close()

        'Dispose objects
        dac.Dispose()
        dac = Nothing
        objpar = Nothing
        rdr = Nothing

    End Sub

    Public Overrides Function Save() As Boolean

        '****************************************************************************
        'Name: Save
        '
        'Purpose: Save changes to database
        '
        'Returns; 
        '        True if successful; 
        '        otherwise, throws an error.
        '***************************************************************************

        Dim intEditType As Integer
        Dim objpar As SqlParameterCollection
        Dim rdr As DataTableReader
        Dim intSuccess As Integer

        'Instantiate object
        dac = New TELLERA.Common.DataAccessComponent(True)

        If Validated() Then

            ' An ID of 0 marks a record that has never been saved: a newly constructed object
            ' inserts, while one loaded with ID 42 updates row 42.
            If ID = 0 Then
                intEditType = EditType.Insert
            Else
                intEditType = EditType.Update
            End If

            'Add parameters and values to ParameterCollection
            objpar = dac.ParameterCollection
            objpar.Add("@EditType", SqlDbType.Int).Value = intEditType
            objpar.Add("@ID", SqlDbType.Int).Value = ID
            objpar.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentProductionArea.CategoryID
            objpar.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentProductionArea.Description
            objpar.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
            objpar.Add("@Active", SqlDbType.Bit).Value = Active
            ' The ChangeCounter read by Load goes back with the update, and a zero Success result
            ' is reported below as a change made by another user.
            objpar.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            'Execute insert/update
            rdr = dac.ExecuteReader(StoredProcedure, objpar)

            ' On insert the new key comes back as NextCounter; CInt(ID > 0) gives -1 for a
            ' positive ID and 0 otherwise, so only a missing or non-positive key counts as
            ' failure.
            If intEditType = EditType.Insert Then
                If rdr.Read Then
                    'Get ID for newly added record from database
                    ID = CInt(rdr("NextCounter"))
                    rdr.Close()
                    'Set boolean success value
                    intSuccess = CInt(ID > 0)
                End If
            Else        'EditType.UPDATE

                If rdr.Read Then
                    'Get success value (1 = success; 0 = failure)
                    intSuccess = CInt(rdr("Success"))
                    rdr.Close()
                End If
            End If
            ' If Read found no row the reader is still open; intSuccess then stays 0 and the save
            ' fails.
            If Not rdr.IsClosed Then rdr.Close()

            'Check success value
            If intSuccess = 0 Then
                ' The component is disposed before throwing, because the throw skips the cleanup
                ' below.
                Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            'Dispose objects
            dac.Dispose()
            dac = Nothing
            objpar = Nothing
            rdr = Nothing

            'Return successful save
            Save = True
        Else
            ' Validation failed and its errors were already shown, so Save returns its default of
            ' False.
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    Public Overrides Function Delete(ByVal intProductionAreaID As Integer) As Boolean

        'Object Specific 
        Dim objpar As SqlParameterCollection
        Dim intSuccess As Integer

        'Instantiate object
        dac = New TELLERA.Common.DataAccessComponent(True)

        'Add parameters and values to ParameterCollection
        objpar = dac.ParameterCollection

        ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Delete

        'Check for related records in tblProductionItem
        Functions.CheckForRecords("tblProductionItem", "ProductionAreaID", CStr(intProductionAreaID), Me.Name, "Production Item(s)", ErrorList, Nothing)

        ' When any error was recorded, for example because production items still refer to this
        ' ID, nothing is deleted and the method returns False.
        If ErrorList.ErrorsExist Then

            'Display any errors
            ErrorList.Show()

        Else

            ' If the user declines, nothing runs and Delete returns False without an error.
            If Messages.VerifyDelete(Me.Name) Then

                objpar.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                objpar.Add("@ID", SqlDbType.Int).Value = intProductionAreaID

                intSuccess = dac.Execute(StoredProcedure, objpar)

                ' A zero result from Execute is treated as a failed delete.
                If intSuccess = 0 Then

                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", TELLERA.Common.Globals.Variables.TELLERAException)

                End If

                'Dispose objects
                dac.Dispose()
                dac = Nothing
                objpar = Nothing

                'Return successful delete
                Delete = True

            End If

        End If

        ' Disposes the component on the paths that showed errors or were declined, since those
        ' skip the disposal above.
        If dac IsNot Nothing Then
            dac.Dispose()
            dac = Nothing
        End If

    End Function


    Public Overrides Function Validated() As Boolean

        ' The base result is ignored; only the errors gathered in ErrorList decide what this
        ' method returns.
        MyBase.Validated()

        Dim row As DataRow

        For Each row In Columns.Rows

            Select Case row("ColumnName").ToString
                ' Description is the only column checked here; any other schema column only passes
                ' through SetSelectedField.
                Case "Description"
                    Functions.ValidateFieldString(stcCurrentProductionArea.Description, "Description", Not CBool(row.Item("AllowDBNull")), CInt(row.Item("ColumnSize")), ErrorList)
                    ' Duplicates are looked for only within the same CategoryID, and the record's
                    ' own ID is excluded, so two categories may share a description.
                    Functions.CheckForDuplicates("tblProductionArea", "Description", stcCurrentProductionArea.Description, "ID", ID.ToString, ErrorList, "CategoryID = " & stcCurrentProductionArea.CategoryID)
            End Select
            SetSelectedField(CStr(row.Item("ColumnName")))

        Next

        ' When errors exist the method returns its default of False.
        If ErrorList.ErrorsExist Then       'Show any errors in failed validation

            ErrorList.Show()

        Else

            Validated = True        'No errors in validation

        End If

    End Function

#End Region

End Class
