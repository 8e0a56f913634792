' Loads, saves, validates and deletes one category-group record through a single stored procedure,
' choosing the operation with the @EditType parameter. Load fills the group fields, the inherited
' audit fields and the Columns schema table, and Validated later walks that schema. Save validates
' first, then sends an add when ID is 0 and a change otherwise, passing ChangeCounter along and
' treating a zero result as an edit made by another user. Delete runs the procedure only when no
' resources or notification rules point at the group; otherwise it hands the ID to a reassign
' dialog.
Option Explicit On
Imports TELLERA.Common.Constants
Public Class CategoryGroup
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Private Variables / Objects "
    ''' <summary>
    ''' Holds only the group's own editable values; ID, the audit fields, Active and ChangeCounter
    ''' come from the base object.
    ''' </summary>
    Private stcCurrentCategoryGroup As stcCategoryGroup
    ''' <summary>
    ''' Created fresh at the start of each data method, and disposed and cleared on every path that
    ''' returns or raises its own exception.
    ''' </summary>
    Private dac As Common.DataAccessComponent
#End Region

#Region " Properties "
    Public Property Description() As String
        Get
            Return stcCurrentCategoryGroup.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentCategoryGroup.Description = Value
        End Set
    End Property

    Public Property CategoryID() As Integer
        Get
            Return stcCurrentCategoryGroup.CategoryID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCategoryGroup.CategoryID = Value
        End Set
    End Property

    Public Property WebSequence() As Integer
        Get
            Return stcCurrentCategoryGroup.WebSequence
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCategoryGroup.WebSequence = Value
        End Set
    End Property
#End Region

#Region " Initialization "
    Public Sub New()
        ' Passes the base object the display name and the edit procedure for this record type; new
        ' groups start active.
        MyBase.New("Group", "tellera_CFG_CategoryGroup_Edit")
        Active = True
    End Sub
#End Region

#Region " Public "
    ''' <summary>
    ''' Runs the procedure with EditType.Load for the given ID, then fetches its schema into
    ''' Columns, which Validated uses for nullability and size limits. When no row comes back, the
    ''' fields keep whatever values they already held, but Columns is still replaced.
    ''' </summary>
    Public Overrides Sub Load(ByVal intCategoryGroupID As Integer)
        dac = New Common.DataAccessComponent
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmmParams.Add("@ID", SqlDbType.Int).Value = intCategoryGroupID
        Dim sdrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, cmmParams)
        Columns = dac.GetSchemaTable(StoredProcedure, cmmParams)
        If sdrReader.Read Then
            ID = CInt(sdrReader("ID"))
            stcCurrentCategoryGroup.Description = CStr(sdrReader("Description"))
            stcCurrentCategoryGroup.CategoryID = CInt(sdrReader("CategoryID"))
            stcCurrentCategoryGroup.WebSequence = CInt(sdrReader("WebSequence"))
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

    ''' <summary>
    ''' Returns True after a stored add or change and False when validation fails. A zero success
    ''' result marks the object Invalid and raises an exception after the component is disposed.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New Common.DataAccessComponent
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim sdrReader As DataTableReader
        Dim intEditType, intSuccess As Integer
        Common.DataAccessComponent.PersistConnection = True
        If Validated() Then
            ' An ID of 0 marks a record not yet stored, so it is inserted; any other ID updates
            ' that row.
            If ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Change
            End If
            cmmParams.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmmParams.Add("@ID", SqlDbType.Int).Value = ID
            cmmParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCategoryGroup.Description
            cmmParams.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentCategoryGroup.CategoryID
            cmmParams.Add("@WebSequence", SqlDbType.Int).Value = stcCurrentCategoryGroup.WebSequence
            cmmParams.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            cmmParams.Add("@Active", SqlDbType.Bit).Value = Active
            ' The counter read by Load is sent back with the change; a Success of 0 in reply is
            ' reported below as another user's edit.
            cmmParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            sdrReader = dac.ExecuteReader(StoredProcedure, cmmParams)
            If intEditType = EditType.Add Then
                If sdrReader.Read() Then
                    ID = CInt(sdrReader("NextCounter"))
                    sdrReader.Close()
                    ' CInt of a Boolean gives -1 for True and 0 for False, so a new ID of 42
                    ' yields -1, and only a non-positive ID leaves intSuccess at 0.
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If sdrReader.Read Then
                    intSuccess = CInt(sdrReader("Success"))
                    sdrReader.Close()
                End If
            End If
            ' This also fires when the procedure returns no row, because intSuccess then keeps its
            ' initial 0.
            If intSuccess = 0 Then
                Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If
            dac.Dispose()
            dac = Nothing
            cmmParams = Nothing
            sdrReader = Nothing
            Return True
        End If
        dac.Dispose()
        dac = Nothing
    End Function

    ''' <summary>
    ''' Returns True when the delete procedure reports affected rows, or when the reassign dialog
    ''' closes with anything but Cancel. It returns False when the user declines the confirmation or
    ''' cancels the dialog, and throws when no rows are affected.
    ''' </summary>
    Public Overrides Function Delete(ByVal intCategoryGroupID As Integer) As Boolean
        dac = New Common.DataAccessComponent
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim frmReassign As frmDeleteReassign
        Common.DataAccessComponent.PersistConnection = True
        ' Sums the references from resources and notification rules; only a total of zero allows a
        ' direct delete. For example, 2 resources and 0 rules give 2, which leads to the reassign
        ' dialog.
        If Common.Globals.Functions.CheckForRecords("tblResource", "GroupingID", CStr(intCategoryGroupID)) +
            Common.Globals.Functions.CheckForRecords("tblNotificationRule", "ResourceGroupingID", CStr(intCategoryGroupID)) = 0 Then
            If Common.Globals.Messages.VerifyDelete(Name) Then
                cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmmParams.Add("@ID", SqlDbType.Int).Value = intCategoryGroupID
                If dac.Execute(StoredProcedure, cmmParams) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                Else
                    dac.Dispose()
                    dac = Nothing
                    cmmParams = Nothing
                    Return True
                End If
            End If
        Else
            ' Referenced groups go to the reassign dialog with their ID; on this path this method
            ' never runs the delete procedure itself.
            frmReassign = New frmDeleteReassign(frmDeleteReassign.ReassignType.CategoryGroup, intCategoryGroupID)
            If frmReassign.ShowDialog(Common.DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.Cancel Then
                frmReassign.Dispose()
                frmReassign = Nothing
            Else
                frmReassign.Dispose()
                frmReassign = Nothing
                dac.Dispose()
                dac = Nothing
                Return True
            End If
        End If
        dac.Dispose()
        dac = Nothing
    End Function

    ''' <summary>
    ''' Runs the base checks. For the Description column, it then applies the schema's nullability
    ''' and size and looks for the same description elsewhere in the group's category. Errors gather
    ''' in ErrorList and are shown together.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Try
            MyBase.Validated()
            With Me
                For Each rowColumn As DataRow In Columns.Rows
                    Select Case rowColumn("ColumnName").ToString
                        Case "Description"
                            Common.Globals.Functions.ValidateFieldString(.stcCurrentCategoryGroup.Description, "Description", Not rowColumn("AllowDBNull"),
                                rowColumn("ColumnSize"), .ErrorList)
                            ' The extra filter limits the duplicate search to one category; for
                            ' example, CategoryID 7 becomes the clause "CategoryID = 7".
                            Common.Globals.Functions.CheckForDuplicates("tblCategoryGroup", "Description", .stcCurrentCategoryGroup.Description,
                                "ID", .ID.ToString, .ErrorList, "CategoryID = " & .stcCurrentCategoryGroup.CategoryID)
                    End Select
                    ' Runs for each schema column, whether or not the column has a Case above.
                    .SetSelectedField(CStr(rowColumn("ColumnName")))
                Next
                If .ErrorList.ErrorsExist Then
                    .ErrorList.Show()
                Else
                    Return True
                End If
            End With
        Catch exError As Exception
            ' Any exception goes to the shared handler, and the function then returns its default
            ' False, so Save skips the write.
            Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Function
#End Region

#Region " Structures "
    Private Structure stcCategoryGroup
        Dim Description As String
        Dim CategoryID As Integer
        Dim WebSequence As Integer
    End Structure
#End Region

End Class
