' Manages one category-service record through a single stored procedure that loads, adds, changes
' or deletes according to @EditType. Load fills the fields and the Columns schema, and Validated
' walks that schema when Save runs. Sequence is an auto property kept outside the private
' structure, but it is loaded and saved with the other fields. Delete refuses while service orders
' still reference the service and reports this through ErrorList rather than offering
' reassignment.
Option Explicit On
Imports TELLERA.Common.Constants
Public Class CategoryService
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Private Variables / Objects "
    Private stcCurrentCategoryService As stcCategoryService
    Private dac As Common.DataAccessComponent
#End Region

#Region " Properties "
    Public Property Description() As String
        Get
            Return stcCurrentCategoryService.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentCategoryService.Description = Value
        End Set
    End Property

    Public Property CategoryID() As Integer
        Get
            Return stcCurrentCategoryService.CategoryID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCategoryService.CategoryID = Value
        End Set
    End Property

    Public Property AvailableOnWeb() As Boolean
        Get
            Return stcCurrentCategoryService.AvailableOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCategoryService.AvailableOnWeb = Value
        End Set
    End Property
    Public Property Sequence() As Integer
#End Region

#Region " Initialization "
    Public Sub New()
        MyBase.New("Service", "tellera_CFG_CategoryService_Edit")
        Active = True
        ' New services default to being available on the web, so Save sends True for
        ' @AvailableOnWeb unless the caller changes it.
        stcCurrentCategoryService.AvailableOnWeb = True
    End Sub
#End Region

#Region " Public "
    ''' <summary>
    ''' Follows the same load pattern; every column is converted directly with CStr, CInt or CBool,
    ''' so a database null in any of them raises an exception here.
    ''' </summary>
    Public Overrides Sub Load(ByVal intCategoryServiceID As Integer)
        dac = New Common.DataAccessComponent
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmmParams.Add("@ID", SqlDbType.Int).Value = intCategoryServiceID
        Dim sdrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, cmmParams)
        Columns = dac.GetSchemaTable(StoredProcedure, cmmParams)
        If sdrReader.Read Then
            ID = CInt(sdrReader("ID"))
            stcCurrentCategoryService.Description = CStr(sdrReader("Description"))
            stcCurrentCategoryService.CategoryID = CInt(sdrReader("CategoryID"))
            stcCurrentCategoryService.AvailableOnWeb = CBool(sdrReader("AvailableOnWeb"))
            Sequence = CInt(sdrReader("Sequence"))
            DateAdded = CStr(sdrReader("DateAdded"))
            AddedBy = CStr(sdrReader("AddedBy"))
            DateChanged = CStr(sdrReader("DateChanged"))
            ChangedBy = CStr(sdrReader("ChangedBy"))
            Active = CBool(sdrReader("Active"))
            ChangeCounter = CInt(sdrReader("ChangeCounter"))
        End If
        sdrReader.Close()
        dac.Dispose()
        dac = Nothing
        cmmParams = Nothing
        sdrReader = Nothing
    End Sub

    Public Overrides Function Save() As Boolean
        ' The access component is built with True here instead of the shared PersistConnection
        ' flag being set.
        dac = New Common.DataAccessComponent(True)
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim sdrReader As DataTableReader
        Dim intEditType, intSuccess As Integer
        ' Save returns False when validation fails, because the function then ends without a
        ' return value.
        If Validated() Then
            If ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Change
            End If
            cmmParams.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmmParams.Add("@ID", SqlDbType.Int).Value = ID
            cmmParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCategoryService.Description
            cmmParams.Add("@AvailableOnWeb", SqlDbType.Bit).Value = stcCurrentCategoryService.AvailableOnWeb
            cmmParams.Add("@Sequence", SqlDbType.Int).Value = Sequence
            cmmParams.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentCategoryService.CategoryID
            cmmParams.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            cmmParams.Add("@Active", SqlDbType.Bit).Value = Active
            cmmParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            sdrReader = dac.ExecuteReader(StoredProcedure, cmmParams)
            If intEditType = EditType.Add Then
                If sdrReader.Read() Then
                    ID = CInt(sdrReader("NextCounter"))
                    sdrReader.Close()
                    ' CInt of True is -1, so any positive new ID counts as success and 0 stays 0.
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If sdrReader.Read Then
                    intSuccess = CInt(sdrReader("Success"))
                    sdrReader.Close()
                End If
            End If
            ' The component is released before the success check, so the exception below leaves
            ' nothing open.
            dac.Dispose()
            dac = Nothing
            cmmParams = Nothing
            sdrReader = Nothing
            ' No returned row also leaves intSuccess at 0 and lands here.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            Else
                Return True
            End If
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' The Try/Finally disposes the component on every exit, including the failure exception and
    ''' the early Return. Returns True only after the procedure reports affected rows, and False
    ''' when service orders block the delete or the user declines.
    ''' </summary>
    Public Overrides Function Delete(ByVal intCategoryServiceID As Integer) As Boolean
        dac = New Common.DataAccessComponent(True)
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Try
        ' Sets the error list type before the reference check adds to the list.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.BeforeDelete
        ' The ErrorList is passed in, so service orders that reference this ID through ServeTypeID
        ' are reported there; the ErrorsExist test below then blocks the delete.
        Common.Globals.Functions.CheckForRecords("tblServiceOrder", "ServeTypeID", CStr(intCategoryServiceID), Name,
            "Service Order(s)", ErrorList)
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            If Common.Globals.Messages.VerifyDelete(Name) Then
                cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmmParams.Add("@ID", SqlDbType.Int).Value = intCategoryServiceID
                If dac.Execute(StoredProcedure, cmmParams) = 0 Then
                    Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                Else
                    Return True
                End If
            End If
        End If
        Finally
            dac.Dispose()
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Walks the Columns schema that Load filled. With no Try here, an exception from the schema
    ''' walk or the duplicate check reaches whoever called Save.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()
        With Me
            For Each rowColumn As DataRow In Columns.Rows
                Select Case rowColumn("ColumnName").ToString
                    Case "Description"
                        Common.Globals.Functions.ValidateFieldString(.stcCurrentCategoryService.Description, "Description", Not rowColumn("AllowDBNull"),
                            rowColumn("ColumnSize"), .ErrorList)
                        ' Duplicate descriptions are looked up in tblCategoryServe, limited to the
                        ' same CategoryID; for example, CategoryID 3 becomes "CategoryID = 3".
                        Common.Globals.Functions.CheckForDuplicates("tblCategoryServe", "Description", .stcCurrentCategoryService.Description,
                            "ID", .ID.ToString, .ErrorList, "CategoryID = " & .stcCurrentCategoryService.CategoryID)
                End Select
                .SetSelectedField(CStr(rowColumn("ColumnName")))
            Next
            ' ErrorList is shown when anything failed, and the function then returns its default
            ' False.
            If .ErrorList.ErrorsExist Then
                .ErrorList.Show()
            Else
                Return True
            End If
        End With
    End Function
#End Region

#Region " Structures "
    Private Structure stcCategoryService
        Dim Description As String
        Dim CategoryID As Integer
        Dim AvailableOnWeb As Boolean
    End Structure
#End Region

End Class
