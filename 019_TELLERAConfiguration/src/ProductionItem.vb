Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants.EditType

''' <summary>
''' This class encapsulates a Production Item object.
''' </summary>
Public Class ProductionItem
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Member Variables"

    ''' <summary>
    ''' Holds the editable fields. Save sends ProductionAreaID and Description, while ResourceID is
    ''' only ever filled by Load.
    ''' </summary>
    Private Structure stcProductionItem
        Public ProductionAreaID As Integer
        Public Description As String
        Public ResourceID As Integer
    End Structure

    Private stcCurrentProductionItem As stcProductionItem
    Private dac As DataAccessComponent
    Private intCategoryID As Integer
#End Region

#Region "Properties"

    ''' <summary>
    ''' Set once by the constructor and never sent by Save.
    ''' </summary>
    Public ReadOnly Property CategoryID() As Integer
        Get
            Return Me.intCategoryID
        End Get
    End Property

    Public Property ProductionAreaID() As Integer
        Get
            Return Me.stcCurrentProductionItem.ProductionAreaID
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentProductionItem.ProductionAreaID = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Me.stcCurrentProductionItem.Description
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentProductionItem.Description = Value
        End Set
    End Property

    Public ReadOnly Property ResourceID() As Integer
        Get
            Return Me.stcCurrentProductionItem.ResourceID
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' This default constructor sets up this object's name and stored procedure.
    ''' </summary>
    Public Sub New()
        ' Category 0 is used when no category is given.
        Me.New(0)
    End Sub

    ''' <summary>
    ''' This constructor sets up this object's name and stored procedure.
    ''' </summary>
    Public Sub New(ByVal intCategory As Integer)

        ' One procedure serves select, add, update and delete, told apart by @EditType. The name
        ' is used in the delete confirmation.
        MyBase.New("Production Item", "tellera_CFG_ProductionItem_Edit")
        Me.intCategoryID = intCategory
        ' New records default to active. Load overwrites this from the stored row.
        Me.Active = True

    End Sub

    ''' <summary>
    ''' This procedure populates this object with data.
    ''' </summary>
    ''' <param name="intProductionItemID"></param>
    Public Overrides Sub Load(ByVal intProductionItemID As Integer)

        Dim dtrReader As DataTableReader
        'Instantiate a database access object and schema tables
        Me.dac = New DataAccessComponent(True)
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()

        'Add and set the parameter for edit type and ID
        prms.Add("@EditType", SqlDbType.Int).Value = [SELECT]
        prms.Add("@ID", SqlDbType.Int).Value = intProductionItemID

        ' Execute the command in the form of a DataTableReader
        dtrReader = Me.dac.ExecuteReader(Me.StoredProcedure, prms)

        'Get the schema template
        Me.Columns = Me.dac.GetSchemaTable(Me.StoredProcedure, prms)
        'Read the first (only) row from the data and use it
        'to fill this object.
        If dtrReader.Read() Then
            ' Validated walks Columns, which is set just above from the procedure's schema. If no
            ' row comes back, the fields keep their earlier values.
            Me.ID = CInt(dtrReader("ID"))
            Me.stcCurrentProductionItem.ProductionAreaID = CInt(dtrReader("ProductionAreaID"))
            Me.stcCurrentProductionItem.Description = CStr(dtrReader("Description"))
            Me.stcCurrentProductionItem.ResourceID = CInt(dtrReader("ResourceID"))
            ' Dates are kept as strings in the user's short date-time format, not as DateTime
            ' values.
            Me.DateAdded = Strings.Format(dtrReader("DateAdded"), TELLERAUser.FormatDateTimeShort)
            Me.AddedBy = CStr(dtrReader("AddedBy"))
            Me.DateChanged = Strings.Format(dtrReader("DateChanged"), TELLERAUser.FormatDateTimeShort)
            Me.ChangedBy = CStr(dtrReader("ChangedBy"))
            Me.Active = CBool(dtrReader("Active"))
            ' Save sends ChangeCounter back so the procedure can detect that another user changed
            ' the row since it was read.
            Me.ChangeCounter = CInt(dtrReader("ChangeCounter"))
        End If

        'Close the datareader
        dtrReader.Close()
        'Dispose of Data Access Object
        Me.dac.Dispose()
        Me.dac = Nothing
        prms = Nothing
        dtrReader = Nothing
    End Sub

    ''' <summary>
    ''' This procedure saves data to the database.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        'Instantiate a database access object
        Me.dac = New DataAccessComponent(True)
        'Instantiate a new parameter collection
        Dim dtrReader As DataTableReader = Nothing
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()
        Dim intEditType As Integer
        Dim intSuccess As Integer
        Try
        'Make sure that all required fields have data
        'before doing Save
        If Me.Validated Then
            'Updating or adding
            If Me.ID = 0 Then
                ' An ID of 0 marks a record not yet saved.
                intEditType = INSERT
            Else
                intEditType = UPDATE
            End If
            ' Add and set the parameters to pass
            prms.Add("@EditType", SqlDbType.Int).Value = intEditType
            prms.Add("@ID", SqlDbType.Int).Value = Me.ID
            prms.Add("@ProductionAreaID", SqlDbType.Int).Value = Me.stcCurrentProductionItem.ProductionAreaID
            prms.Add("@Description", SqlDbType.NVarChar).Value = Me.stcCurrentProductionItem.Description
            prms.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prms.Add("@Active", SqlDbType.Bit).Value = Me.Active
            prms.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
            ' Execute the command as a DataTableReader 
            dtrReader = Me.dac.ExecuteReader(Me.StoredProcedure, prms)
            If intEditType = INSERT Then
                ' Get the returned data if an add
                If dtrReader.Read Then
                    Me.ID = CInt(dtrReader("NextCounter"))
                    dtrReader.Close()
                    ' CInt(True) is -1 in Visual Basic, so Math.Abs turns the comparison into 1 or
                    ' 0. For example, NextCounter 57 gives 1, and 0 gives 0.
                    intSuccess = Math.Abs(CInt(Me.ID > 0))
                End If
            Else
                ' Get the returned data if an update
                If dtrReader.Read Then
                    ' For an update the procedure reports Success. A value of 0 means the stored
                    ' ChangeCounter no longer matched.
                    intSuccess = CInt(dtrReader("Success"))
                    dtrReader.Close()
                End If
            End If

            ' An empty result leaves intSuccess at 0, so a missing row is reported the same way as
            ' a concurrent edit.
            If intSuccess = 0 Then
                Me.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            prms = Nothing
            dtrReader = Nothing

            ' When validation fails nothing is sent and the function ends without Return, which
            ' yields False.
            Return True
        End If
        Finally
            If dtrReader IsNot Nothing Then dtrReader.Close()
            If Me.dac IsNot Nothing Then
                Me.dac.Dispose()
                Me.dac = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' This procedure deletes data from the database.
    ''' </summary>
    ''' <param name="intProductionItemID"></param>
    Public Overrides Function Delete(ByVal intProductionItemID As Integer) As Boolean

        'Instantiate a database access object
        Me.dac = New DataAccessComponent(True)
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()
        Try

        ' If the user declines, nothing is deleted and the function returns False.
        If Messages.VerifyDelete(Me.Name) Then

            'Add and set the parameter for delete
            prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.[DELETE]
            prms.Add("@ID", SqlDbType.Int).Value = intProductionItemID

            ' Zero affected rows is treated as failure and raises an exception instead of
            ' returning False.
            If Me.dac.Execute(Me.StoredProcedure, prms) = 0 Then
                Throw New Exception("Delete operation failed.", TELLERAException)
            Else
                prms = Nothing

                Return True
            End If

        End If
        Finally
            If Me.dac IsNot Nothing Then
                Me.dac.Dispose()
                Me.dac = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' This procedure checks that all required fields are filled in with
    ''' proper data before an add or update.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()

        ' Only columns in the procedure's schema are checked. Every column, checked or not,
        ' updates the selected field.
        For Each drwCurrent As DataRow In Me.Columns.Rows()
            Select Case drwCurrent.Item("ColumnName").ToString()

                Case "Description"
                    ' Whether a value is required and its maximum length come from the schema's
                    ' AllowDBNull and ColumnSize, so changing the table changes these rules.
                    ValidateFieldString(Me.stcCurrentProductionItem.Description, "Description", Not drwCurrent.Item("AllowDBNull"), CInt(drwCurrent.Item("ColumnSize")), Me.ErrorList)
                    ' The duplicate check passes the record's own ID and a ProductionAreaID
                    ' filter, so the same description may exist in another production area.
                    CheckForDuplicates("tblProductionItem", "Description", Me.stcCurrentProductionItem.Description, "ID", Me.ID.ToString(), Me.ErrorList, "ProductionAreaID = " & Me.stcCurrentProductionItem.ProductionAreaID)

                Case "ProductionAreaID"
                    ValidateFieldComboBox(Me.stcCurrentProductionItem.ProductionAreaID, "Production Area", Me.ErrorList)

            End Select
            Me.SetSelectedField(CStr(drwCurrent.Item("ColumnName")))
        Next

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else

            ' With errors the list is shown and the function returns False by default.
            Return True
        End If

    End Function

#End Region

End Class
