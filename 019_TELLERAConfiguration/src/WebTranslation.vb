' Keeps one language translation record, a description plus a culture name, in sync with the
' database through a single stored procedure selected by an edit-type parameter. Load copies a
' row, including its ChangeCounter, into a private structure; Save sends that counter back with an
' add or update so the procedure can report a failed update through its Success column. Validated
' walks the column schema captured by Load to decide which field rules apply. Delete first refuses
' while ErrorList already holds errors, then asks Messages.VerifyDelete before deleting.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Imports System.Windows.Forms
Imports System.Globalization

Public Class WebTranslation
    Inherits TELLERA.Common.BaseObjects.TELLERAObject


#Region "Private"
    ''' <summary>
    ''' Backing store for the two properties; Load, Save and Validated read and write it directly.
    ''' </summary>
    Private Structure stcWebTranslation
        Dim Description As String
        Dim Culture As String

    End Structure
    Private stcCurrentWebTranslation As New stcWebTranslation()
    Private dac As DataAccessComponent
#End Region

#Region "Properties"
    Public Property Description() As String
        Get
            Return stcCurrentWebTranslation.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentWebTranslation.Description = Value
        End Set
    End Property
    Public Property Culture() As String
        Get
            Return stcCurrentWebTranslation.Culture
        End Get
        Set(ByVal Value As String)
            stcCurrentWebTranslation.Culture = Value
        End Set
    End Property
#End Region


#Region "Class Functions"
    Public Sub New()
        MyBase.New("Language Translation", "tellera_CFG_WebTranslation_Edit")


        ' A new translation starts with the current thread culture's name and marked active.
        stcCurrentWebTranslation.Culture = CultureInfo.CurrentCulture.Name
        Me.Active = True

    End Sub
    Public Overrides Sub Load(ByVal intWebTranslationID As Integer)


        dac = New DataAccessComponent
        Dim parameters As Sqlclient.SqlParameterCollection = dac.ParameterCollection
        parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        parameters.Add("@ID", SqlDbType.Int).Value = intWebTranslationID
        Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, parameters)
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, parameters)

        ' When no row matches, the structure keeps its prior values, including the constructor's
        ' default culture.
        If reader.Read Then  'check for something in the translation table before loading
            Me.ID = reader("ID")

            stcCurrentWebTranslation.Description = reader("Description")
            stcCurrentWebTranslation.Culture = reader("Culture")

            Me.DateAdded = reader("DateAdded")
            Me.AddedBy = reader("AddedBy")
            Me.DateChanged = reader("DateChanged")
            Me.ChangedBy = reader("ChangedBy")
            ' Kept so Save can send it back as @ChangeCounter.
            Me.ChangeCounter = reader("ChangeCounter")


            reader.Close()
            reader = Nothing
        Else
            reader.Close()
            reader = Nothing
        End If
        dac.Dispose()
        dac = Nothing
        parameters = Nothing
    End Sub
    ''' <summary>
    ''' An ID of 0 means a new record; the procedure's NextCounter column becomes the new ID, and
    ''' any value above 0 counts as success.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)
        Save = False

        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim intEditType As Int32
        Dim success As Integer

        If Me.Validated Then
            If Me.ID = 0 Then   'add
                intEditType = EditType.Add
            Else 'update
                intEditType = EditType.Update
            End If

            parameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            parameters.Add("@ID", SqlDbType.Int).Value = Me.ID

            parameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentWebTranslation.Description
            parameters.Add("@Culture", SqlDbType.NVarChar).Value = stcCurrentWebTranslation.Culture

            parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            parameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, parameters)
            If intEditType = EditType.Add Then   'add
                If reader.Read Then
                    Me.ID = reader("NextCounter")
                    reader.Close()
                    success = (Me.ID > 0)
                End If
            Else
                If reader.Read Then
                    success = reader("Success")
                    reader.Close()
                End If
            End If
            ' The component is released before the success check, so the conflict exception below
            ' leaves nothing open.
            dac.Dispose()
            dac = Nothing
            parameters = Nothing
            reader = Nothing

            ' False converts to 0; a missing result row leaves success at 0 and is reported as a
            ' conflict with another user's change.
            If success = False Then
                Me.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            Else
                Save = True
            End If
        Else
            ' Validation failed: the function returns its default False.
            dac.Dispose()
            dac = Nothing
        End If


    End Function

    ''' <summary>
    ''' Returns False when errors are already pending or Messages.VerifyDelete does not confirm; a
    ''' confirmed delete that affects no rows throws instead.
    ''' </summary>
    Public Overrides Function Delete(ByVal intWebTranslationID As Integer) As Boolean

        dac = New DataAccessComponent(True)

        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Delete = False


        Me.ErrorList.ErrorType = ErrorList.Type.[Error]
        ' ErrorList is not cleared here, so errors left from an earlier call block the delete and
        ' are shown instead.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
            dac.Dispose()
            dac = Nothing

        Else
            If Messages.VerifyDelete(Name) Then
                parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                parameters.Add("@ID", SqlDbType.Int).Value = intWebTranslationID
                ' Zero affected rows raises an exception.
                Dim rowsAffected As Integer = dac.Execute(Me.StoredProcedure, parameters)
                dac.Dispose()
                dac = Nothing
                If rowsAffected = 0 Then
                    Throw New Exception("Delete operation failed.", TELLERAException)
                Else
                    Delete = True
                End If
            Else
                dac.Dispose()
                dac = Nothing
                parameters = Nothing
            End If
        End If
    End Function

    Public Overrides Function Validated() As Boolean
        ' The decision below depends only on ErrorList, which the calls in this method fill.
        MyBase.Validated()

        For Each row As DataRow In Me.Columns.Rows

            Select Case row.Item("ColumnName").ToString
                Case "Description"
                    ' The column schema supplies the rules: required when the column does not
                    ' allow nulls, and the column size as the length limit.
                    ValidateFieldString(stcCurrentWebTranslation.Description, "Description", (Not row.Item("AllowDBNull")), row.Item("ColumnSize"), Me.ErrorList)
                Case "Culture"
                    ' Only when Culture holds the string form of -9999 is it passed to
                    ' ValidateFieldComboBox.
                    If stcCurrentWebTranslation.Culture = (-9999).ToString Then
                        ValidateFieldComboBox(stcCurrentWebTranslation.Culture, "Culture")
                    End If
            End Select

            ' Runs for every schema column, whether or not a rule above applied to it.
            Me.SetSelectedField(row.Item("ColumnName"))
        Next

        ' When errors exist they are shown and the function returns the default False.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If
    End Function
#End Region


End Class
