' Holds one user-defined field definition and its list of selectable items, loading, validating,
' saving and deleting them through a stored procedure. Its values live in a private structure that
' the public properties read and write directly. Load fills the structure and captures the
' procedure's schema into Columns, and Validated walks that schema to choose what to check. Save
' calls Validated, writes the definition row with a ChangeCounter check, then calls SaveItems,
' which reuses the data access component Save opened. Delete refuses while field values, query
' filters or dependent definitions still reference the record.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class UDFDefinition
    Inherits TELLERAObject

    ''' <summary>
    ''' Keeps the definition's current state in one place; UDFsExist, IsParent and OnWPT are set
    ''' only by Load and are exposed read-only.
    ''' </summary>
    Private Structure stcUDFDefinition
        Public Description As String
        Public FieldType As UDFFieldType
        Public Internal As Boolean
        Public ParentTypeID As ParentType
        Public DefaultValue As String
        Public UDFsExist As Boolean
        Public DisplayOnWeb As Boolean
        Public PromptText As String
        Public Sequence As Integer
        Public CategoryID As Integer
        Public RequiredType As UDFRequiredType
        Public Multiline As Boolean
        Public AllowMultiSelect As Boolean
        ''' <summary>
        ''' Validated replaces this view's RowFilter and leaves it in place, so callers may see a
        ''' filtered view after validation.
        ''' </summary>
        Public Items As DataView
        Public IsParent As Boolean
        Public OnWPT As Boolean
    End Structure
    Private stcCurrentUDFDefinition As stcUDFDefinition

    ''' <summary>
    ''' Passed to Common.List.UDFDefinitionItems each time the item list is built, and exposed
    ''' read-only through ItemColumnDefinition.
    ''' </summary>
    Private dtbItemColumns As DataTable

    ''' <summary>
    ''' Load, Save and Delete each create this component and dispose it before returning; SaveItems
    ''' creates none, so it only works while Save's component is still open.
    ''' </summary>
    Private dac As DataAccessComponent

    Public Property Description() As String
        Get
            Return stcCurrentUDFDefinition.Description
        End Get
        Set(ByVal value As String)
            stcCurrentUDFDefinition.Description = value
        End Set
    End Property
    Public Property FieldType() As UDFFieldType
        Get
            Return stcCurrentUDFDefinition.FieldType
        End Get
        Set(ByVal value As UDFFieldType)
            stcCurrentUDFDefinition.FieldType = value
        End Set
    End Property
    Public Property Internal() As Boolean
        Get
            Return stcCurrentUDFDefinition.Internal
        End Get
        Set(ByVal value As Boolean)
            stcCurrentUDFDefinition.Internal = value
        End Set
    End Property
    Public Property ParentTypeID() As ParentType
        Get
            Return stcCurrentUDFDefinition.ParentTypeID
        End Get
        Set(ByVal value As ParentType)
            stcCurrentUDFDefinition.ParentTypeID = value
        End Set
    End Property

    Public Property DefaultValue() As String
        Get
            Return stcCurrentUDFDefinition.DefaultValue
        End Get
        Set(ByVal value As String)
            stcCurrentUDFDefinition.DefaultValue = value
        End Set
    End Property
    Public ReadOnly Property UDFsExist() As Boolean
        Get
            Return stcCurrentUDFDefinition.UDFsExist
        End Get
    End Property
    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentUDFDefinition.DisplayOnWeb
        End Get
        Set(ByVal value As Boolean)
            stcCurrentUDFDefinition.DisplayOnWeb = value
        End Set
    End Property
    Public Property PromptText() As String
        Get
            Return stcCurrentUDFDefinition.PromptText
        End Get
        Set(ByVal value As String)
            stcCurrentUDFDefinition.PromptText = value
        End Set
    End Property
    Public Property Sequence() As Integer
        Get
            Return stcCurrentUDFDefinition.Sequence
        End Get
        Set(ByVal value As Integer)
            stcCurrentUDFDefinition.Sequence = value
        End Set
    End Property
    Public Property CategoryID() As Integer
        Get
            Return stcCurrentUDFDefinition.CategoryID
        End Get
        Set(ByVal value As Integer)
            stcCurrentUDFDefinition.CategoryID = value
        End Set
    End Property
    Public Property RequiredType() As UDFRequiredType
        Get
            Return stcCurrentUDFDefinition.RequiredType
        End Get
        Set(ByVal value As UDFRequiredType)
            stcCurrentUDFDefinition.RequiredType = value
        End Set
    End Property
    Public Property Multiline() As Boolean
        Get
            Return stcCurrentUDFDefinition.Multiline
        End Get
        Set(ByVal value As Boolean)
            stcCurrentUDFDefinition.Multiline = value
        End Set
    End Property
    Public Property AllowMultiSelect() As Boolean
        Get
            Return stcCurrentUDFDefinition.AllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            stcCurrentUDFDefinition.AllowMultiSelect = value
        End Set
    End Property
    Public Property Items() As DataView
        Get
            Return stcCurrentUDFDefinition.Items
        End Get
        Set(ByVal value As DataView)
            stcCurrentUDFDefinition.Items = value
        End Set
    End Property
    Public ReadOnly Property ItemColumnDefinition() As DataTable
        Get
            Return dtbItemColumns
        End Get
    End Property

    ''' <summary>
    ''' Kept outside the structure; Validated requires ParentUDFItemID to be chosen whenever this
    ''' value is nonzero.
    ''' </summary>
    Private _ParentUDFTypeID As Integer
    Public Property ParentUDFTypeID() As Integer
        Get
            Return _ParentUDFTypeID
        End Get
        Set(ByVal value As Integer)
            _ParentUDFTypeID = value
        End Set
    End Property
    Private _ParentUDFItemID As Integer
    Public Property ParentUDFItemID() As Integer
        Get
            Return _ParentUDFItemID
        End Get
        Set(ByVal value As Integer)
            _ParentUDFItemID = value
        End Set
    End Property
    Public ReadOnly Property IsParent() As Boolean
        Get
            Return stcCurrentUDFDefinition.IsParent
        End Get
    End Property
    Public ReadOnly Property OnWPT() As Boolean
        Get
            Return stcCurrentUDFDefinition.OnWPT
        End Get
    End Property

    ''' <summary>
    ''' The base receives a display name and the stored procedure name that Load, Save and Delete
    ''' later run through StoredProcedure.
    ''' </summary>
    Public Sub New()
        MyBase.New("User Defined Field Definition", "tellera_CFG_UDFDefinition_Edit")

        ' A new definition starts active, as a Text field under the CallComment parent type, with
        ' the item list built for ID 0.
        Active = True

        stcCurrentUDFDefinition.ParentTypeID = ParentType.CallComment
        stcCurrentUDFDefinition.FieldType = UDFFieldType.Text
        stcCurrentUDFDefinition.Items = Common.List.UDFDefinitionItems(0, True, True, dtbItemColumns)
    End Sub

    ''' <summary>
    ''' Runs the procedure in Load mode for the given ID and copies the single returned row into the
    ''' structure and the base fields.
    ''' </summary>
    Public Overrides Sub Load(ByVal intUDFDefinitionID As Integer)
        Dim dtrReader As DataTableReader
        Dim prmParameters As SqlClient.SqlParameterCollection

        dac = New DataAccessComponent(True)

        prmParameters = dac.ParameterCollection()
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmParameters.Add("@ID", SqlDbType.Int).Value = intUDFDefinitionID

        dtrReader = dac.ExecuteReader(StoredProcedure, prmParameters)

        ' Validated relies on the ColumnName, AllowDBNull and ColumnSize of each row in this
        ' schema, so it must be filled before Save is called.
        Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)

        With dtrReader
            ' If no row comes back, the structure keeps its earlier values, but the item list
            ' below is still rebuilt.
            If .Read Then
                ID = .Item("ID")
                stcCurrentUDFDefinition.Description = .Item("Description")
                stcCurrentUDFDefinition.FieldType = .Item("FieldType")
                stcCurrentUDFDefinition.Internal = .Item("Internal")
                stcCurrentUDFDefinition.ParentTypeID = .Item("ParentTypeID")

                ' Audit dates are stored as text formatted with the current user's short date-time
                ' pattern.
                DateAdded = Format(.Item("DateAdded"), TELLERAUser.FormatDateTimeShort)
                AddedBy = .Item("AddedBy")
                DateChanged = Format(.Item("DateChanged"), TELLERAUser.FormatDateTimeShort)
                ChangedBy = .Item("ChangedBy")

                Active = .Item("Active")

                ' A null default becomes 0 for Number fields, so the string property then holds
                ' "0"; every other type gets an empty string.
                If stcCurrentUDFDefinition.FieldType = UDFFieldType.Number Then
                    stcCurrentUDFDefinition.DefaultValue = Nz(.Item("DefaultValue"), 0)
                Else
                    stcCurrentUDFDefinition.DefaultValue = Nz(.Item("DefaultValue"), String.Empty)
                End If
                ChangeCounter = .Item("ChangeCounter")
                stcCurrentUDFDefinition.UDFsExist = .Item("UDFsExist")
                stcCurrentUDFDefinition.DisplayOnWeb = .Item("DisplayOnWeb")
                stcCurrentUDFDefinition.PromptText = Nz(.Item("PromptText"), String.Empty)
                stcCurrentUDFDefinition.Sequence = .Item("Sequence")
                stcCurrentUDFDefinition.CategoryID = .Item("CategoryID")
                stcCurrentUDFDefinition.RequiredType = .Item("RequiredType")
                stcCurrentUDFDefinition.Multiline = .Item("Multiline")
                stcCurrentUDFDefinition.AllowMultiSelect = .Item("AllowMultiSelect")
                ParentUDFTypeID = .Item("ParentUDFTypeID")
                ParentUDFItemID = .Item("ParentUDFItemID")
                stcCurrentUDFDefinition.IsParent = .Item("IsParent")
                stcCurrentUDFDefinition.OnWPT = .Item("OnWPT")
            End If

            .Close()
        End With

        ' Only MultiSelect definitions load their saved items; any other type gets the list built
        ' for ID 0.
        If stcCurrentUDFDefinition.FieldType = UDFFieldType.MultiSelect Then
            stcCurrentUDFDefinition.Items = Common.List.UDFDefinitionItems(ID, True, True, dtbItemColumns)
        Else
            stcCurrentUDFDefinition.Items = Common.List.UDFDefinitionItems(0, True, True, dtbItemColumns)
        End If

        dac.Dispose()
        dac = Nothing

        prmParameters = Nothing
        dtrReader = Nothing
    End Sub

    ''' <summary>
    ''' Returns True after the definition and its items are written; when validation fails it
    ''' disposes the component and returns the default False.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intEditType, intSuccess As Integer
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim dtrReader As DataTableReader

        dac = New DataAccessComponent(True)

        prmParameters = dac.ParameterCollection()

        If Validated() Then
            ' An ID of 0 marks a record never saved, so it is added rather than changed.
            If ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Change
            End If
            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmParameters.Add("@ID", SqlDbType.Int).Value = ID
            prmParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentUDFDefinition.Description
            prmParameters.Add("@FieldType", SqlDbType.Int).Value = stcCurrentUDFDefinition.FieldType
            prmParameters.Add("@Internal", SqlDbType.Int).Value = stcCurrentUDFDefinition.Internal
            prmParameters.Add("@ParentTypeID", SqlDbType.Int).Value = stcCurrentUDFDefinition.ParentTypeID
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmParameters.Add("@Active", SqlDbType.Bit).Value = Active
            prmParameters.Add("@DefaultValue", SqlDbType.NVarChar).Value = stcCurrentUDFDefinition.DefaultValue
            prmParameters.Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentUDFDefinition.DisplayOnWeb
            prmParameters.Add("@PromptText", SqlDbType.NVarChar).Value = stcCurrentUDFDefinition.PromptText
            prmParameters.Add("@Sequence", SqlDbType.Int).Value = stcCurrentUDFDefinition.Sequence
            prmParameters.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentUDFDefinition.CategoryID
            prmParameters.Add("@RequiredType", SqlDbType.Int).Value = stcCurrentUDFDefinition.RequiredType
            ' Multiline is sent only for Text fields and AllowMultiSelect only for MultiSelect
            ' fields; for other types the procedure receives neither parameter.
            If stcCurrentUDFDefinition.FieldType = UDFFieldType.Text Then
                prmParameters.Add("@Multiline", SqlDbType.Bit).Value = stcCurrentUDFDefinition.Multiline
            End If
            If stcCurrentUDFDefinition.FieldType = UDFFieldType.MultiSelect Then
                prmParameters.Add("@AllowMultiSelect", SqlDbType.Bit).Value = stcCurrentUDFDefinition.AllowMultiSelect
            End If

            prmParameters.Add("@ParentUDFTypeID", SqlDbType.Int).Value = ParentUDFTypeID
            prmParameters.Add("@ParentUDFItemID", SqlDbType.Int).Value = ParentUDFItemID

            ' Sending the counter read at load time lets the procedure report 0 in Success when
            ' the row has changed since then.
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            dtrReader = dac.ExecuteReader(StoredProcedure, prmParameters)

            ' An add returns the new ID as NextCounter. CBool turns any nonzero ID into True,
            ' stored in the Integer as -1, so an ID of 57 passes the check below and an ID of 0
            ' fails it.
            If intEditType = EditType.Add Then
                If dtrReader.Read Then
                    Me.ID = dtrReader.Item("NextCounter")
                    dtrReader.Close()

                    intSuccess = CBool(Me.ID)
                End If
            Else
                If dtrReader.Read Then
                    intSuccess = dtrReader.Item("Success")
                    dtrReader.Close()
                End If
            End If
            ' A zero result, including the case where no row was read, marks the object invalid
            ' and releases the component before raising the concurrency error.
            If intSuccess = 0 Then
                Invalid = True
                dtrReader.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' Items are written after the definition so a newly added definition already has the
            ' ID they are filed under.
            SaveItems()

            dac.Dispose()
            dac = Nothing

            prmParameters = Nothing
            dtrReader = Nothing

            Return True

        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' For each edited item row it chooses Add, Delete, Change or nothing, using PreExisting and
    ''' whether the description is blank, then runs the items procedure with the matching
    ''' parameters.
    ''' </summary>
    Public Sub SaveItems()
        Dim blnIsNew As Boolean
        Dim dtrReader As DataTableReader
        Dim drvRowView As DataRowView
        Dim viwItems As DataView
        Dim prmParameters As SqlClient.SqlParameterCollection

        ' save UDFDefinitionItems
        If stcCurrentUDFDefinition.Items IsNot Nothing Then
            viwItems = New DataView(stcCurrentUDFDefinition.Items.Table)
            ' The Sort is copied so rows are written in the same order the Items view shows them.
            viwItems.Sort = stcCurrentUDFDefinition.Items.Sort
            ' Only rows flagged as edited are written, read through a separate view so the
            ' Items view keeps its own filter.
            viwItems.RowFilter = "Edited <> 0"

            ' One parameter collection is reused for every row and cleared at the start of each
            ' pass, so no row's parameters carry over.
            prmParameters = dac.ParameterCollection

            For Each drvRowView In viwItems
                prmParameters.Clear()
                blnIsNew = False

                Dim blnSave As Boolean = True

                ' A row not yet in the database is added when it has a description; a new row left
                ' blank falls through every branch and is skipped.
                If drvRowView.Item("PreExisting") = 0 AndAlso
                   (Nz(drvRowView.Item("Description"), Nothing) IsNot Nothing AndAlso
                    Nz(drvRowView.Item("Description"), String.Empty) <> String.Empty OrElse
                    drvRowView.Item("Description").ToString.Length) Then        ' New
                    prmParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
                    prmParameters.Add("@UDFTypeID", SqlDbType.Int).Value = ID
                    prmParameters.Add("@ItemDescription", SqlDbType.NVarChar).Value = drvRowView.Item("Description")
                    prmParameters.Add("@Sequence", SqlDbType.Int).Value = Nz(drvRowView.Item("Sequence"), 0)
                    prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

                    blnIsNew = True
                Else
                    ' A stored row whose description was cleared is deleted; a stored row with
                    ' text is updated.
                    If drvRowView.Item("PreExisting") <> 0 AndAlso
                       (Nz(drvRowView.Item("Description"), Nothing) Is Nothing OrElse
                    drvRowView.Item("Description").ToString.Length = 0) Then        ' Delete
                        prmParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                        prmParameters.Add("@ID", SqlDbType.Int).Value = drvRowView.Item("ID")
                    Else
                        If drvRowView.Item("PreExisting") <> 0 Then        ' Change
                            prmParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Change
                            prmParameters.Add("@ID", SqlDbType.Int).Value = drvRowView.Item("ID")
                            prmParameters.Add("@ItemDescription", SqlDbType.NVarChar).Value = drvRowView.Item("Description")
                            prmParameters.Add("@Sequence", SqlDbType.Int).Value = Nz(drvRowView.Item("Sequence"), 0)
                            prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                        Else
                            blnSave = False
                        End If
                    End If
                End If

                If blnSave Then
                    ' When a new item's ID matches the current default value, the item just
                    ' written is the default, so the real ID returned as NextCounter replaces it.
                    ' For example, a default of 5 on new row 5 becomes the returned 212, written
                    ' straight into the definition row.
                    If blnIsNew AndAlso stcCurrentUDFDefinition.DefaultValue = drvRowView.Item("ID") Then
                        blnIsNew = False

                        dtrReader = dac.ExecuteReader("tellera_CFG_UDFDefinition_Edit_Items", prmParameters)
                        With dtrReader
                            If .Read Then
                                stcCurrentUDFDefinition.DefaultValue = .Item("NextCounter")
                                .Close()

                                ' Single quotes in the value are doubled so it stays inside the
                                ' SQL string literal.
                                dac.Execute("UPDATE tblUDFDefinition SET DefaultValue = '" &
                                           Replace(stcCurrentUDFDefinition.DefaultValue, "'", "''") &
                                           "' WHERE ID = " & ID)
                            End If
                        End With
                    Else
                        ' Rows marked for add, delete or change reach here with parameters filled;
                        ' the count check keeps an empty call from being made.
                        If prmParameters.Count <> 0 Then
                            dac.Execute("tellera_CFG_UDFDefinition_Edit_Items", prmParameters)
                        End If
                    End If
                End If
            Next

            viwItems.Dispose()
            viwItems = Nothing

            drvRowView = Nothing

            prmParameters = Nothing
            dtrReader = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Returns True only when nothing references the definition, the user confirms, and the
    ''' procedure reports affected rows; otherwise errors are shown or the user declines and False
    ''' is returned.
    ''' </summary>
    Public Overrides Function Delete(ByVal intUDFDefinitionID As Integer) As Boolean
        Dim prmParameters As SqlClient.SqlParameterCollection

        dac = New DataAccessComponent(True)

        prmParameters = dac.ParameterCollection()

        ' Every reference found below is recorded as an error, which blocks the delete.
        ErrorList.ErrorType = ErrorList.Type.Error

        ' Each check looks for rows in the named table whose column holds this ID and adds a
        ' message naming where the definition is in use.
        CheckForRecords("tblUserDefinedField", "UDFTypeID", intUDFDefinitionID, Name, "Reservation(s), Service Order(s), and/or " & TELLERASettings.GroupTitlePlural, ErrorList, Nothing)
        CheckForRecords("tblDataextractionFilter_Fields", "UDFTypeID", intUDFDefinitionID, Name, "Query Builder Filters", ErrorList, Nothing)

        CheckForRecords("tblUDFDefinition", "ParentUDFTypeID", intUDFDefinitionID, Name, "User Defined Field Dependency", ErrorList, Nothing)

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            If VerifyDelete(Name) Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@ID", SqlDbType.Int).Value = intUDFDefinitionID
                ' A result of 0 from the delete is raised as an exception after confirmation,
                ' before the component is disposed.
                If dac.Execute(StoredProcedure, prmParameters) = 0 Then
                    Throw New Exception("Delete operation failed.", TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing

                prmParameters = Nothing

                Return True
            End If
        End If

        dac.Dispose()
        dac = Nothing
    End Function

    ''' <summary>
    ''' Runs the base checks, then field checks chosen by the columns in the loaded schema, then
    ''' item-count rules; returns True only when ErrorList holds no errors, otherwise shows it and
    ''' returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim drrRow As DataRow

        MyBase.Validated()

        For Each drrRow In Columns.Rows
            Select Case drrRow.Item("ColumnName").ToString
                Case "Description" : ValidateFieldString(stcCurrentUDFDefinition.Description, "Description", Not drrRow.Item("AllowDBNull"), drrRow.Item("ColumnSize"), ErrorList)
                    ' Descriptions must be unique only among definitions with the same
                    ' ParentTypeID, excluding this record's own ID.
                    CheckForDuplicates("tblUDFDefinition", "Description", stcCurrentUDFDefinition.Description, "ID", ID.ToString, ErrorList,
                                       "ParentTypeID = " & stcCurrentUDFDefinition.ParentTypeID)
                Case "FieldType" : ValidateFieldComboBox(stcCurrentUDFDefinition.FieldType, "Field Type", ErrorList)
                Case "ParentTypeID" : ValidateFieldComboBox(stcCurrentUDFDefinition.ParentTypeID, "Parent Type", ErrorList)
                ' The default is checked according to field type: MultiSelect needs a chosen item,
                ' Date and Number are checked only when not empty, with numbers limited to plus or
                ' minus 999,999,999, and Text follows the column's size and null rules.
                Case "DefaultValue"
                    Select Case stcCurrentUDFDefinition.FieldType
                        Case UDFFieldType.MultiSelect : ValidateFieldComboBox(stcCurrentUDFDefinition.DefaultValue, "Default Value", ErrorList)
                        Case UDFFieldType.Date
                            If stcCurrentUDFDefinition.DefaultValue IsNot Nothing AndAlso stcCurrentUDFDefinition.DefaultValue.Length Then
                                ValidateFieldDate(stcCurrentUDFDefinition.DefaultValue, "Default Value", False, ErrorList)
                            End If
                        Case UDFFieldType.Number
                            If stcCurrentUDFDefinition.DefaultValue IsNot Nothing AndAlso stcCurrentUDFDefinition.DefaultValue.Length Then
                                ValidateFieldNumber(stcCurrentUDFDefinition.DefaultValue, "Default Value", -999999999, 999999999, ErrorList)
                            End If
                        Case UDFFieldType.Text : ValidateFieldString(stcCurrentUDFDefinition.DefaultValue, "Default Value", Not drrRow.Item("AllowDBNull"), drrRow.Item("ColumnSize"), ErrorList)
                    End Select
                ' Prompt text is required only when the field is shown on the web.
                Case "PromptText" : If stcCurrentUDFDefinition.DisplayOnWeb Then ValidateFieldString(stcCurrentUDFDefinition.PromptText, "Display Text", Not drrRow.Item("AllowDBNull"), drrRow.Item("ColumnSize"), ErrorList)
                ' A category is required only for the CallerAttribute parent type.
                Case "CategoryID" : If stcCurrentUDFDefinition.ParentTypeID = ParentType.CallerAttribute Then ValidateFieldComboBox(stcCurrentUDFDefinition.CategoryID, "Category", ErrorList)
                ' Any nonzero ParentUDFTypeID converts to True, so choosing a parent field makes
                ' an answer item required.
                Case "ParentUDFItemID" : If ParentUDFTypeID Then ValidateFieldComboBox(ParentUDFItemID, "Answer", ErrorList)
            End Select

            SetSelectedField(CStr(drrRow.Item("ColumnName")))
        Next

        ' Only items with non-blank text that are edited or already stored are counted. With
        ' AllowMultiSelect, one such item fails with the two-item message; without it, one item
        ' passes and zero fails.
        If stcCurrentUDFDefinition.FieldType = UDFFieldType.MultiSelect Then
            stcCurrentUDFDefinition.Items.RowFilter = "LEN(TRIM(Description)) > 0 AND (Edited <> 0 OR PreExisting <> 0)"

            If stcCurrentUDFDefinition.Items.Count < 2 AndAlso AllowMultiSelect Then
                ErrorList.Add("At least 2 Items are required.")
                SetSelectedField("Items")
            ElseIf stcCurrentUDFDefinition.Items.Count = 0 Then
                ErrorList.Add("Items are required.")
                SetSelectedField("Items")
            End If
        End If

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

End Class
