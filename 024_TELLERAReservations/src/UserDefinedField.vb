' Loads, validates, saves and deletes one user-defined field value that belongs to a parent
' record, through the stored procedure given to the base constructor. Save can also write the
' parent's dependent child fields in the same pass. Load fills Columns from the procedure's
' schema, and Validated walks those rows to choose which checks to run. Save first validates
' itself and then turns each DependentUDFs entry into a child UserDefinedField and validates it.
' It then writes the parent row and saves or deletes each child, depending on the ChildWithNoValue
' flag that Validated set. Last, it removes the children that sit under the parent items listed in
' ClearParentItemIDs.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Constants

Public Class UserDefinedField
    Inherits TELLERAObject

#Region " Class Specific Code "

    ''' <summary>
    ''' Holds the persisted values of the field, and all the public properties below read and write
    ''' it directly.
    ''' </summary>
    Private Structure stcUserDefinedField
        Dim ParentTypeID As ParentType
        Dim ParentID As Integer
        Dim UDFTypeID As Integer
        Dim FieldType As UDFFieldType
        Dim FieldValue As String
        Dim CategoryID As Integer
        Dim AllowMultiSelect As Boolean
    End Structure

    ''' <summary>
    ''' Sets the display name and the stored procedure that Load, Save and Delete call, defaults
    ''' FieldType to Text and creates an empty dependent list so that Save can always loop over it.
    ''' </summary>
    Public Sub New()
        MyBase.New("User Defined Field", "tellera_RES_UserDefinedField_Edit")
        stcCurrentUserDefinedField.FieldType = UDFFieldType.Text
        DependentUDFs = New List(Of DependentUDF)()
    End Sub

    ''' <summary>
    ''' Chains to the three-argument constructor and passes -9999 as the category ID.
    ''' </summary>
    Public Sub New(ByVal intParentType As ParentType, ByVal intParentID As Integer)
        Me.New(intParentType, intParentID, -9999)
    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor first, so the procedure name and default FieldType are
    ''' set, and then stores the parent keys that Save sends as parameters and copies to each child.
    ''' </summary>
    Public Sub New(ByVal intParentType As ParentType, ByVal intParentID As Integer, ByVal intCategoryID As Integer)
        Me.New
        stcCurrentUserDefinedField.ParentTypeID = intParentType
        stcCurrentUserDefinedField.ParentID = intParentID
        stcCurrentUserDefinedField.CategoryID = intCategoryID
        DependentUDFs = New List(Of DependentUDF)()
    End Sub

    Dim stcCurrentUserDefinedField As stcUserDefinedField

    Public Property ParentTypeID() As ParentType
        Get
            Return stcCurrentUserDefinedField.ParentTypeID
        End Get
        Set(value As ParentType)
            stcCurrentUserDefinedField.ParentTypeID = value
        End Set
    End Property

    Public Property ParentID() As Integer
        Get
            Return stcCurrentUserDefinedField.ParentID
        End Get
        Set(value As Integer)
            stcCurrentUserDefinedField.ParentID = value
        End Set
    End Property

    Public Property UDFTypeID() As Integer
        Get
            Return stcCurrentUserDefinedField.UDFTypeID
        End Get
        Set(value As Integer)
            stcCurrentUserDefinedField.UDFTypeID = value
        End Set
    End Property

    Public Property FieldValue() As String
        Get
            Return stcCurrentUserDefinedField.FieldValue
        End Get
        Set(value As String)
            stcCurrentUserDefinedField.FieldValue = value
        End Set
    End Property

    Public Property FieldType() As UDFFieldType
        Get
            Return stcCurrentUserDefinedField.FieldType
        End Get
        Set(value As UDFFieldType)
            stcCurrentUserDefinedField.FieldType = value
        End Set
    End Property

    Public Property CategoryID() As Integer
        Get
            Return stcCurrentUserDefinedField.CategoryID
        End Get
        Set(value As Integer)
            stcCurrentUserDefinedField.CategoryID = value
        End Set
    End Property

    Public Property AllowMultiSelect() As Boolean
        Get
            Return stcCurrentUserDefinedField.AllowMultiSelect
        End Get
        Set(value As Boolean)
            stcCurrentUserDefinedField.AllowMultiSelect = value
        End Set
    End Property

    ''' <summary>
    ''' Shared by Load, Save and Delete; each of them creates a new component, disposes it and sets
    ''' the field back to Nothing before it returns normally.
    ''' </summary>
    Dim dac As DataAccessComponent

    ''' <summary>
    ''' When editing a UDF that is a child and currently has no value entered, this property will denote that it has no value
    ''' this is needed only when saving many of the children at once and not all of them currently have values.
    ''' </summary>
    Private _EmptyNumericField As Boolean
    ''' <summary>
    ''' Read only in the SingleItem branch of Validated, where it replaces the stored text with a
    ''' number outside the checked range, or marks a required child as having no value.
    ''' </summary>
    Public Property EmptyNumericField() As Boolean
        Get
            Return Me._EmptyNumericField
        End Get
        Set(value As Boolean)
            Me._EmptyNumericField = value
        End Set
    End Property

    ' This list stores the dependent UDFs when saving the parent
    Private _DependentUDFs As List(Of DependentUDF)
    ''' <summary>
    ''' Save builds one child UserDefinedField from each entry in this list, and the children
    ''' inherit this field's parent type, parent ID and category.
    ''' </summary>
    Public Property DependentUDFs() As List(Of DependentUDF)
        Get
            Return _DependentUDFs
        End Get
        Set (ByVal value As List(Of DependentUDF))
            _DependentUDFs = value
        End Set
    End Property

    ''' <summary>
    ''' When saving the parent, we pass a list of the ParentUDFItemIDs of the UDFs that are being cleared.  We have to 
    ''' delete the dependent UDFs of those items so that we do not have orphaned children.
    ''' </summary>
    Private _ClearParentItemIDs As List(Of Integer)
    ''' <summary>
    ''' Save reads this list only after the parent and child rows are written, and a Nothing or
    ''' empty list skips the cleanup.
    ''' </summary>
    Public Property ClearParentItemIDs() As List(Of Integer)
        Get
            Return _ClearParentItemIDs
        End Get
        Set (ByVal value As List(Of Integer))
            _ClearParentItemIDs = value
        End Set
    End Property

    ''' <summary>
    ''' This property is for validating UDFs that depend on a parent UDF
    ''' If this property is true, then the validation will be a little different
    ''' as it will not generate error messages if there is no value as it cannot determine if a child
    ''' UDF even has a value until the parent is selected
    ''' </summary>
    Private _ChildValidation As Boolean
    ''' <summary>
    ''' Save sets this to True on every child it builds, which makes Validated send the errors of
    ''' non-optional children to a private list instead of reporting them.
    ''' </summary>
    Public Property ChildValidation() As Boolean
        Get
            Return _ChildValidation
        End Get
        Set (ByVal value As Boolean)
            _ChildValidation = value
        End Set
    End Property

    ''' <summary>
    ''' This property determines the behavior of whether a UDF is shown at all or is required (errors checked)
    ''' See UDFRequiredType Enumerator
    ''' </summary>
    Private _RequiredType As UDFRequiredType
    ''' <summary>
    ''' Validated only compares this with UDFRequiredType.Optional, and any other value counts as
    ''' required when ChildValidation is on.
    ''' </summary>
    Public Property RequiredType() As UDFRequiredType
        Get
            Return _RequiredType
        End Get
        Set (ByVal value As UDFRequiredType)
            _RequiredType = value
        End Set
    End Property

    ''' <summary>
    ''' When editing/adding children UDFS, when saving the parent, we only represent the children UDFs that have values 
    ''' So if there is validation error and everything is required, if any child UDFs don't have values, then we know that
    ''' the caller intends for those UDFs to be EMPTY, so we will mark these for deletion.  This property informs the saving routine
    ''' that for this udf, we want to delete instead of saving when we move this up to the custom counts routine
    ''' </summary>
    Private _ChildWithNoValue As Boolean
    ''' <summary>
    ''' Set to True only by Validated, and never reset in this class, so it keeps its value across
    ''' repeated validations of the same object.
    ''' </summary>
    Public Property ChildWithNoValue() As Boolean
        Get
            Return _ChildWithNoValue
        End Get
        Set (ByVal value As Boolean)
            _ChildWithNoValue = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Asks the procedure for one row by ID with EditType.Load and copies its columns into the
    ''' structure and the base audit fields.
    ''' </summary>
    Public Overrides Sub Load(ByVal intUserDefinedFieldID As Integer)
        dac = New DataAccessComponent()
        Dim objPrm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        objPrm.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        objPrm.Add("@ID", SqlDbType.Int).Value = intUserDefinedFieldID
        Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, objPrm)
        ' The schema rows stored here give Validated the column names, nullability and sizes it
        ' checks against.
        Columns = dac.GetSchemaTable(StoredProcedure, objPrm)
        ' When no row comes back, the fields keep their earlier values; Columns is still
        ' refreshed.
        If dtrReader.Read Then
            ID = dtrReader("ID")
            stcCurrentUserDefinedField.ParentTypeID = dtrReader("ParentTypeID")
            stcCurrentUserDefinedField.ParentID = dtrReader("ParentID")
            stcCurrentUserDefinedField.UDFTypeID = dtrReader("UDFTypeID")
            stcCurrentUserDefinedField.CategoryID = dtrReader("CategoryID")
            ' A DBNull FieldValue becomes an empty string, so the validators and Save never
            ' receive Nothing from a loaded record.
            stcCurrentUserDefinedField.FieldValue = Nz(dtrReader("FieldValue"), String.Empty)
            stcCurrentUserDefinedField.FieldType = dtrReader("FieldType")
            stcCurrentUserDefinedField.AllowMultiSelect = dtrReader("AllowMultiSelect")
            Me.RequiredType = dtrReader("RequiredType")
            DateAdded = dtrReader("DateAdded")
            AddedBy = dtrReader("AddedBy")
            DateChanged = dtrReader("DateChanged")
            ChangedBy = dtrReader("ChangedBy")
            ChangeCounter = dtrReader("ChangeCounter")
        End If
        dtrReader.Close()
        dac.Dispose()
        dac = Nothing
        objPrm = Nothing
        dtrReader = Nothing
    End Sub

    ''' <summary>
    ''' Returns False, with nothing written, when this field or any child fails validation, and
    ''' throws when the procedure reports a failed write; it returns True only after every step
    ''' below finishes.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New DataAccessComponent(True)
        Dim objPrm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim iEditType As EditType
        Dim lngReturnID As Integer
        ' VB names ignore case, so this local list hides the DependentUDFs property inside Save,
        ' and the loop below uses Me.DependentUDFs to reach the property.
        Dim dependentUDFs As New List(Of UserDefinedField)
        If Validated() Then
            For Each objDependentUDF As DependentUDF In Me.DependentUDFs
                'we need to set the parent udf result field to the base udf and adjust
                Dim currentChildUDF As New UserDefinedField(Me.stcCurrentUserDefinedField.ParentTypeID,
                                                            Me.stcCurrentUserDefinedField.ParentID,
                                                            Me.stcCurrentUserDefinedField.CategoryID)
                ' A UDFID of zero means the child has no row yet; any other value loads the
                ' existing row first, so that its ID and ChangeCounter go into its own Save.
                If objDependentUDF.UDFID <> 0 Then
                    currentChildUDF.Load(objDependentUDF.UDFID)
                End If
                currentChildUDF.UDFTypeID = objDependentUDF.UDFTypeID
                currentChildUDF.FieldType = objDependentUDF.FieldType
                currentChildUDF.FieldValue = objDependentUDF.FieldValue
                currentChildUDF.EmptyNumericField = objDependentUDF.EmptyNumericField
                currentChildUDF.AllowMultiSelect = objDependentUDF.AllowMultiSelect
                currentChildUDF.Name = objDependentUDF.Description
                ' Switches the child's Validated into the mode where a missing required value
                ' marks it for deletion instead of raising an error.
                currentChildUDF.ChildValidation = True
                currentChildUDF.RequiredType = objDependentUDF.RequiredType
                dependentUDFs.Add(currentChildUDF)
            Next
            'validate all of the children
            For Each objChildUDF As UserDefinedField In dependentUDFs
                'if one is not validated, then return and the parent is not validated
                If Not objChildUDF.Validated Then
                    ' The first child that fails validation stops the save before the parent row
                    ' is written, so nothing is stored and Save returns False.
                    dac.Dispose()
                    dac = Nothing
                    Exit Function
                End If
            Next

            ' An ID of zero is a new record, so the procedure is told to add it; any other ID is
            ' updated.
            If ID = 0 Then
                iEditType = EditType.Add
            Else
                iEditType = EditType.Edit
            End If
            objPrm.Add("@EditType", SqlDbType.Int).Value = iEditType
            objPrm.Add("@ID", SqlDbType.Int).Value = ID
            objPrm.Add("@ParentTypeID", SqlDbType.Int).Value = stcCurrentUserDefinedField.ParentTypeID
            objPrm.Add("@ParentID", SqlDbType.Int).Value = stcCurrentUserDefinedField.ParentID
            objPrm.Add("@UDFTypeID", SqlDbType.Int).Value = stcCurrentUserDefinedField.UDFTypeID
            objPrm.Add("@FieldValue", SqlDbType.NVarChar).Value = stcCurrentUserDefinedField.FieldValue
            objPrm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            objPrm.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ' The counter lets the procedure detect a competing change, and a Success of 0, or no
            ' row at all, leaves lngReturnID at 0 and leads to the exception below.
            objPrm.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, objPrm)
            If dtrReader.Read Then
                lngReturnID = dtrReader("Success")
                dtrReader.Close()
            End If
            dac.Dispose()
            dac = Nothing
            objPrm = Nothing
            dtrReader = Nothing
            If lngReturnID = 0 Then
                ' The object is marked Invalid before the throw, and the children below are not
                ' written.
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If
            'we need to save the dependent UDF or delete the dependent udf based on if the field has been
            'entered or not
            For Each objChildUDF As UserDefinedField In dependentUDFs
                ' A child marked as empty is deleted with force, which skips the confirmation
                ' prompt, but only when it already has a row, because a new empty child has
                ' nothing to remove; every other child goes through its own Save, which validates
                ' it again.
                If objChildUDF.ChildWithNoValue Then
                    If objChildUDF.ID > 0 Then
                        objChildUDF.Delete(objChildUDF.ID, True)
                    End If
                Else
                    objChildUDF.Save()
                End If
            Next

            'delete the dependent udfs for the cleared values
            If Not Me.ClearParentItemIDs Is Nothing AndAlso Me.ClearParentItemIDs.Count > 0 Then
                ' This local component hides the dac field only inside this block.
                Dim dac As New DataAccessComponent()
                For Each intClearParentItemID As Integer In Me.ClearParentItemIDs
                    dac.Execute("DELETE UDF FROM dbo.tblUserDefinedField UDF INNER JOIN dbo.tblUDFDefinition AS UDFDef " & _
                    "ON UDF.UDFTypeID = UDFDef.ID " & _
                    "WHERE UDF.ParentID = " & Me.ParentID & " AND UDF.ParentTypeID = " & CType(Me.ParentTypeID, Integer).ToString() & " AND " & _
                    "UDFDef.ParentUDFItemID = " & intClearParentItemID.ToString())
                Next
                dac.Dispose()
                dac = Nothing
            End If

            Save = True
        Else
            ' The validation failure path releases the component and leaves Save at its default of
            ' False.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Uses the overload without force, so the user is asked to confirm first.
    ''' </summary>
    Public Overrides Function Delete(ByVal intUserDefinedFieldID As Integer) As Boolean
        Return Delete(intUserDefinedFieldID, False)
    End Function

    ''' <summary>
    ''' blnForceDelete skips VerifyDelete, and Save uses it for empty children; an Execute result of
    ''' 0 rows raises an exception after the component is released.
    ''' </summary>
    Public Overloads Function Delete(ByVal intUserDefinedFieldID As Integer, ByVal blnForceDelete As Boolean) As Boolean
        dac = New DataAccessComponent(True)
        Dim objPrm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        If blnForceDelete OrElse VerifyDelete(Name) Then
            objPrm.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            objPrm.Add("@ID", SqlDbType.Int).Value = intUserDefinedFieldID
            objPrm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            If dac.Execute(StoredProcedure, objPrm) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            End If
            dac.Dispose()
            dac = Nothing
            objPrm = Nothing
            Delete = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Reports problems through ErrorList and shows it, but the errors of a non-optional child go
    ''' to childErrorList, which is never shown and only sets ChildWithNoValue. Such a child can
    ''' therefore still return True, and Save then deletes it instead of saving it.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()
        Dim childErrorList As New ErrorList()

        ' Only the UDFTypeID and FieldValue columns run checks, but SetSelectedField is called for
        ' every schema column in order.
        For Each dtrRow As DataRow In Columns.Rows
            Select Case dtrRow("ColumnName").ToString
                Case "UDFTypeID"
                    ValidateFieldComboBox(stcCurrentUserDefinedField.UDFTypeID, "Field", ErrorList)
                Case "FieldValue"
                    Select Case stcCurrentUserDefinedField.FieldType
                        Case UDFFieldType.DateTime
                            ' Normal checks run when the field is not a child, or when it is an
                            ' optional child; the label is the field's Name for a child and
                            ' "Value" otherwise, and the required flag comes from the column's
                            ' AllowDBNull.
                            If Not Me.ChildValidation OrElse Me.RequiredType = UDFRequiredType.Optional Then
                                ValidateFieldDate(stcCurrentUserDefinedField.FieldValue, IIf(Me.ChildValidation, Me.Name, "Value"), Not dtrRow("AllowDBNull"), ErrorList)
                            Else
                                ' A required child is always checked as required, and a failure
                                ' only flags it as having no value.
                                ValidateFieldDate(stcCurrentUserDefinedField.FieldValue, Me.Name, True, childErrorList)
                                If childErrorList.ErrorsExist Then
                                    Me.ChildWithNoValue = True
                                End If
                            End If
                        Case UDFFieldType.ComboBox
                            ' Single-select combo values go through the combo validator, and
                            ' multi-select values are checked by hand below.
                            If Not AllowMultiSelect Then
                                If Not Me.ChildValidation OrElse Me.RequiredType = UDFRequiredType.Optional Then
                                    ValidateFieldComboBox(stcCurrentUserDefinedField.FieldValue, IIf(Me.ChildValidation, Me.Name, "Value"), ErrorList)
                                Else
                                    ValidateFieldComboBox(stcCurrentUserDefinedField.FieldValue, Me.Name, childErrorList)
                                    If childErrorList.ErrorsExist Then
                                        Me.ChildWithNoValue = True
                                    End If
                                End If
                            Else
                                'there is no required type for multi select, so if a value is required, then one of them has to be selected
                                If Not Me.ChildValidation OrElse Me.RequiredType = UDFRequiredType.Optional Then
                                    ' For example, a non-child FieldValue of "-9999" or an empty
                                    ' string adds "Value is required." to ErrorList.
                                    If stcCurrentUserDefinedField.FieldValue = (-9999).ToString() OrElse _
                                       stcCurrentUserDefinedField.FieldValue = String.Empty Then
                                        ErrorList.Add(IIf(Me.ChildValidation, Me.Name, "Value") & " is required.")
                                    End If
                                Else
                                    ' A required multi-select child with "-9999" or an empty value
                                    ' is flagged for deletion and adds no error.
                                    If stcCurrentUserDefinedField.FieldValue = (-9999).ToString() OrElse _
                                      stcCurrentUserDefinedField.FieldValue = String.Empty Then
                                        Me.ChildWithNoValue = True
                                    End If
                                End If
                            End If
                        Case UDFFieldType.SingleItem
                            If Not Me.ChildValidation OrElse Me.RequiredType = UDFRequiredType.Optional Then
                                ' When the numeric field is marked empty, a value below the
                                ' range's minimum of -999999999 is checked in place of the stored
                                ' text.
                                If Me.EmptyNumericField Then
                                    ValidateFieldNumber(-99999999999, IIf(Me.ChildValidation, Me.Name, "Value"), -999999999, 999999999, ErrorList)
                                Else
                                    ValidateFieldNumber(stcCurrentUserDefinedField.FieldValue, IIf(Me.ChildValidation, Me.Name, "Value"), -999999999, 999999999, ErrorList)
                                End If
                            Else
                                ' A required child that is marked empty is flagged at once,
                                ' without any numeric check.
                                If Me.EmptyNumericField Then
                                    Me.ChildWithNoValue = True
                                Else
                                    ValidateFieldNumber(stcCurrentUserDefinedField.FieldValue, Me.Name, -999999999, 999999999, childErrorList)
                                    If childErrorList.ErrorsExist Then
                                        Me.ChildWithNoValue = True
                                    End If
                                End If
                            End If
                        Case UDFFieldType.Text
                            If Not Me.ChildValidation OrElse Me.RequiredType = UDFRequiredType.Optional Then
                                ' The column's ColumnSize from the schema sets the maximum length
                                ' of the text.
                                ValidateFieldString(stcCurrentUserDefinedField.FieldValue, IIf(Me.ChildValidation, Me.Name, "Value"), Not dtrRow("AllowDBNull"), dtrRow("ColumnSize"), ErrorList)
                            Else
                                ValidateFieldString(stcCurrentUserDefinedField.FieldValue, Me.Name, True, dtrRow("ColumnSize"), childErrorList)
                                If childErrorList.ErrorsExist Then
                                    Me.ChildWithNoValue = True
                                End If
                            End If
                    End Select
            End Select
            SetSelectedField(dtrRow("ColumnName"))
        Next
        ' Validated stays False and the collected errors are shown whenever ErrorList has any
        ' entry, including one added by MyBase.Validated.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Validated = True
        End If
    End Function

End Class
