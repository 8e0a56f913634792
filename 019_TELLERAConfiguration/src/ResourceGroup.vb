Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants.EditType

''' <summary>
''' This class encapsulates a Resource Group object.
''' </summary>
Public Class ResourceGroup
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Member Variables"

    ''' <summary>
    ''' Items is a DataView whose RowFilter is changed by Validated, so the
    ''' visible rows depend on whether it has run.
    ''' </summary>
    Private Structure stcResourceGroup
        Public ResourceID As Integer
        Public SeqNo As Integer
        Public Description As String
        Public MinPick As Integer
        Public MaxPick As Integer
        Public Items As DataView
    End Structure

    Private stcCurrentResourceGroup As stcResourceGroup
    Private dac As DataAccessComponent
    Private dtbItemColumns As DataTable

#End Region

#Region "Properties"

    Public Property ResourceID() As Integer
        Get
            Return Me.stcCurrentResourceGroup.ResourceID
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentResourceGroup.ResourceID = Value
        End Set
    End Property

    Public Property SeqNo() As Integer
        Get
            Return Me.stcCurrentResourceGroup.SeqNo
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentResourceGroup.SeqNo = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Me.stcCurrentResourceGroup.Description
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentResourceGroup.Description = Value
        End Set
    End Property

    Public Property MinPick() As Integer
        Get
            Return Me.stcCurrentResourceGroup.MinPick
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentResourceGroup.MinPick = Value
        End Set
    End Property

    Public Property MaxPick() As Integer
        Get
            Return Me.stcCurrentResourceGroup.MaxPick
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentResourceGroup.MaxPick = Value
        End Set
    End Property

    Public Property Items() As DataView
        Get
            Return Me.stcCurrentResourceGroup.Items
        End Get
        Set(ByVal Value As DataView)
            Me.stcCurrentResourceGroup.Items = Value
        End Set
    End Property

    Public ReadOnly Property ItemColumnDefinition() As DataTable
        Get
            Return Me.dtbItemColumns
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' This constructor sets up this object's name and stored procedure.
    ''' </summary>
    Public Sub New()

        MyBase.New("Selections", "tellera_CFG_ResourceGroup_Edit")
        Me.Active = True
        Me.stcCurrentResourceGroup.SeqNo = 0
        ' MaxPick defaults to 999, but Validated requires it not to exceed the item count. A new
        ' group fails validation until MaxPick is lowered, for example to 3 for three items.
        Me.stcCurrentResourceGroup.MaxPick = 999
        ' ID 0 is passed because a new group has no stored items yet.
        Me.stcCurrentResourceGroup.Items = Common.List.ResourceItems(0, True, Me.dtbItemColumns)

    End Sub

    ''' <summary>
    ''' This procedure populates this object with data.
    ''' </summary>
    ''' <param name="intResourceGroupID"></param>
    Public Overrides Sub Load(ByVal intResourceGroupID As Integer)

        Dim dtrReader As DataTableReader
        'Instantiate a database access object and schema tables
        Me.dac = New DataAccessComponent()
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()

        'Add and set the parameter for edit type and ID
        prms.Add("@EditType", SqlDbType.Int).Value = [SELECT]
        prms.Add("@ID", SqlDbType.Int).Value = intResourceGroupID

        ' Execute the command in the form of a DataTableReader
        dtrReader = Me.dac.ExecuteReader(Me.StoredProcedure, prms)

        'Get the schema template
        Me.Columns = Me.dac.GetSchemaTable(Me.StoredProcedure, prms)
        'Read the first (only) row from the data and use it
        'to fill this object.
        If dtrReader.Read() Then
            Me.ID = CInt(dtrReader("ID"))
            Me.stcCurrentResourceGroup.ResourceID = CInt(dtrReader("ResourceID"))
            Me.stcCurrentResourceGroup.SeqNo = CInt(dtrReader("SeqNo"))
            Me.stcCurrentResourceGroup.Description = CStr(dtrReader("Description"))
            Me.stcCurrentResourceGroup.MinPick = CInt(dtrReader("MinPick"))
            Me.stcCurrentResourceGroup.MaxPick = CInt(dtrReader("MaxPick"))
            Me.Active = CBool(dtrReader("Active"))
            ' Unlike ProductionItem, the dates are kept as the plain string of the stored value,
            ' not in the user's short format.
            Me.DateAdded = CStr(dtrReader("DateAdded"))
            Me.AddedBy = CStr(dtrReader("AddedBy"))
            Me.DateChanged = CStr(dtrReader("DateChanged"))
            Me.ChangedBy = CStr(dtrReader("ChangedBy"))
            Me.ChangeCounter = CInt(dtrReader("ChangeCounter"))
        End If
        'Close the datareader
        dtrReader.Close()
        ' Items are reloaded after the reader is closed, keyed on the loaded ID. If no row was
        ' found, Me.ID keeps its previous value.
        Me.stcCurrentResourceGroup.Items = Common.List.ResourceItems(Me.ID, True, Me.dtbItemColumns)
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
        Dim dtrReader As DataTableReader
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()
        Dim intEditType As Integer
        Dim intSuccess As Integer
        'Make sure that all required fields have data
        'before doing Save
        If Me.Validated Then
            'Updating or adding
            If Me.ID = 0 Then
                intEditType = INSERT
            Else
                intEditType = UPDATE
            End If
            ' Add and set the parameters to pass
            prms.Add("@EditType", SqlDbType.Int).Value = intEditType
            prms.Add("@ID", SqlDbType.Int).Value = Me.ID
            prms.Add("@ResourceID", SqlDbType.Int).Value = Me.stcCurrentResourceGroup.ResourceID
            prms.Add("@SeqNo", SqlDbType.Int).Value = Me.stcCurrentResourceGroup.SeqNo
            prms.Add("@Description", SqlDbType.NVarChar).Value = Me.stcCurrentResourceGroup.Description
            prms.Add("@MinPick", SqlDbType.Int).Value = Me.stcCurrentResourceGroup.MinPick
            prms.Add("@MaxPick", SqlDbType.Int).Value = Me.stcCurrentResourceGroup.MaxPick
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
                    ' CInt(True) is -1, so Abs yields 1 for a positive new ID and 0 otherwise.
                    intSuccess = Math.Abs(CInt(Me.ID > 0))
                End If
            Else
                ' Get the returned data if an update
                If dtrReader.Read Then
                    intSuccess = CInt(dtrReader("Success"))
                    dtrReader.Close()
                End If
            End If

            ' A missing result row also leaves intSuccess at 0 and raises the concurrency message.
            ' SaveItems runs only after this check, so its @ResourceGroupID uses the ID just
            ' assigned. It also runs before the data access object is disposed, because it reuses
            ' it.
            If intSuccess = 0 Then
                Me.Invalid = True
                Me.dac.Dispose()
                Me.dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' Save the contained item.
            Me.SaveItems()

            'Dispose of Data Access Object
            Me.dac.Dispose()
            Me.dac = Nothing
            prms = Nothing
            dtrReader = Nothing

            Return True
        Else
            Me.dac.Dispose()
            Me.dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' This procedure saves multiple item details to the database.
    ''' </summary>
    Public Sub SaveItems()

        ' This relies on Me.dac being open, as it is during Save.
        If Me.stcCurrentResourceGroup.Items IsNot Nothing Then

            Dim dvwItems As DataView = New DataView(Me.stcCurrentResourceGroup.Items.Table)
            'Restrict the editing to those where detail information has been entered.
            dvwItems.RowFilter = "Edited <> 0"
            Dim rvwCurrent As DataRowView
            Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()

            For Each rvwCurrent In dvwItems
                ' One collection is reused for each row. A row that matches no branch leaves it
                ' empty and is skipped below.
                prms.Clear()

                ' A new row with a description is added under this group. A new row left blank
                ' matches no branch and is not saved.
                If rvwCurrent.Item("PreExisting") = 0 AndAlso (Functions.Nz(rvwCurrent.Item("Description"), Nothing) IsNot Nothing AndAlso rvwCurrent.Item("Description").ToString.Length <> 0) Then
                    ' Add and set the parameters to pass
                    prms.Add("@EditType", SqlDbType.Int).Value = INSERT
                    prms.Add("@ResourceGroupID", SqlDbType.Int).Value = Me.ID
                    prms.Add("@Description", SqlDbType.NVarChar).Value = rvwCurrent.Item("Description")
                    ' Item order comes from the row's Sequence column.
                    prms.Add("@SeqNo", SqlDbType.Int).Value = rvwCurrent.Item("Sequence")
                    prms.Add("@Notes", SqlDbType.NVarChar).Value = rvwCurrent.Item("Notes")

                ElseIf rvwCurrent.Item("PreExisting") <> 0 AndAlso (Functions.Nz(rvwCurrent.Item("Description"), Nothing) Is Nothing OrElse rvwCurrent.Item("Description").ToString.Length = 0) Then

                    ' An existing row whose description was cleared is deleted rather than
                    ' updated.
                    prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.[DELETE]
                    prms.Add("@ID", SqlDbType.Int).Value = rvwCurrent.Item("ID")

                ElseIf rvwCurrent.Item("PreExisting") <> 0 Then

                    ' An existing row that still has a description is updated in place.
                    prms.Add("@EditType", SqlDbType.Int).Value = UPDATE
                    prms.Add("@ID", SqlDbType.Int).Value = rvwCurrent.Item("ID")
                    prms.Add("@Description", SqlDbType.NVarChar).Value = rvwCurrent.Item("Description")
                    prms.Add("@SeqNo", SqlDbType.Int).Value = rvwCurrent.Item("Sequence")
                    prms.Add("@Notes", SqlDbType.NVarChar).Value = rvwCurrent.Item("Notes")

                End If

                If prms.Count <> 0 Then

                    Me.dac.Execute("tellera_CFG_ResourceGroup_Edit_Items", prms)

                End If

            Next rvwCurrent

            dvwItems.Dispose()
            dvwItems = Nothing
            rvwCurrent = Nothing
            prms = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This procedure deletes data from the database.
    ''' </summary>
    ''' <param name="intResourceGroupID"></param>
    Public Overrides Function Delete(ByVal intResourceGroupID As Integer) As Boolean

        'Instantiate a database access object
        Me.dac = New DataAccessComponent(True)
        Dim prms As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection()

        ' Declining the confirmation returns False without deleting.
        If Messages.VerifyDelete(Me.Name) Then

            'Add and set the parameter for delete
            prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.[DELETE]
            prms.Add("@ID", SqlDbType.Int).Value = intResourceGroupID

            Dim intResult As Integer = Me.dac.Execute(Me.StoredProcedure, prms)
            Me.dac.Dispose()
            Me.dac = Nothing
            If intResult = 0 Then
                Throw New Exception("Delete operation failed.", TELLERAException)
            Else
                Return True
            End If

        Else

            'Dispose of Data Access Object
            Me.dac.Dispose()
            Me.dac = Nothing
            prms = Nothing

        End If
    End Function

    ''' <summary>
    ''' This procedure checks that all required fields are filled in with
    ''' proper data before an add or update.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()

        ' Only rows that have a description and are either edited or already stored count as
        ' items. This count drives the Min/Max Pick and required-items checks. For example, three
        ' described rows and one blank new row give a count of 3.
        Me.stcCurrentResourceGroup.Items.RowFilter = "Description <> '' AND (Edited <> 0 OR PreExisting <> 0)"
        For Each drwCurrent As DataRow In Me.Columns.Rows()
            Select Case drwCurrent.Item("ColumnName").ToString()

                Case "Description"
                    ValidateFieldString(Me.stcCurrentResourceGroup.Description, "Description", Not drwCurrent.Item("AllowDBNull"), CInt(drwCurrent.Item("ColumnSize")), Me.ErrorList)
                    ' Description must be unique only among groups with the same ResourceID.
                    CheckForDuplicates("tblResourceGroup", "Description", Me.stcCurrentResourceGroup.Description, "ID", Me.ID.ToString(), Me.ErrorList, "ResourceID = " & Me.stcCurrentResourceGroup.ResourceID)

                Case "MinPick"
                    ' With a count of 3, MinPick 4 fails and MinPick 3 passes.
                    If Me.stcCurrentResourceGroup.MinPick > Me.stcCurrentResourceGroup.Items.Count Then
                        Me.ErrorList.Add("Min. Pick must be less than or equal to the number of Items.")
                    End If

                Case "MaxPick"
                    If Me.stcCurrentResourceGroup.MaxPick > Me.stcCurrentResourceGroup.Items.Count Then
                        Me.ErrorList.Add("Max. Pick must be less than or equal to the number of Items.")
                    End If
                    ' Equal Min and Max Pick pass. Only MaxPick below MinPick is rejected.
                    If Me.stcCurrentResourceGroup.MaxPick < Me.stcCurrentResourceGroup.MinPick Then
                        Me.ErrorList.Add("Max. Pick must be greater than Min. Pick.")
                    End If

            End Select

            Me.SetSelectedField(CStr(drwCurrent.Item("ColumnName")))

        Next
        ' This is checked after the loop, so it applies whatever columns the schema lists.
        If Me.stcCurrentResourceGroup.Items.Count = 0 Then
            Me.ErrorList.Add("Items are required.")
            Me.SetSelectedField("Items")
        End If

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else

            Return True
        End If

    End Function

#End Region

End Class
