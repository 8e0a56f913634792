' Reads, validates, updates and deletes one web text record through a single stored procedure,
' with the edit type parameter choosing the operation. The record's values sit in a private
' structure behind properties. An optional parent ID and type scope reads and writes to a parent.
' Load fills the structure, the base audit fields, the column schema and the translations view;
' Validated checks the schema and Save sends the change counter, so Load must run before Save.
' Each public operation creates its own data access component in a field, so SaveTranslations can
' reuse Save's instance, and disposes it afterwards.
#Region " Imports "

Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

#End Region

Public Class WebText

#Region " Constructors "

    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    Public Sub New()

        ' The base receives the display name and the stored procedure name that every operation
        ' uses. LookupKey starts as an empty string rather than Nothing, so the property has a
        ' value before Load.
        MyBase.New("Web Text", "tellera_CFG_WebText_Edit")
        stcCurrentWebText.LookupKey = String.Empty

    End Sub

    Public Sub New(ByVal intParent As Integer, ByVal intParentType As TELLERA.Common.Constants.ParentType)

        ' Calling the parameterless constructor first keeps the base setup and the LookupKey setup
        ' in place before the parent values are assigned.
        Me.New()
        intParentID = intParent
        intParentTypeID = intParentType

    End Sub

#End Region

#Region " Structures "

    ''' <summary>
    ''' Holds the values of the record being edited. The Translations view must provide ID, Text and
    ''' Edited columns, which SaveTranslations reads.
    ''' </summary>
    Private Structure stcWebText

        Public Description As String
        Public UsedOn As String
        Public LookupKey As String
        Public Text As String
        Public UseGlobal As Boolean
        Public Translations As DataView

    End Structure

#End Region

#Region " Class Variables "

    Private stcCurrentWebText As stcWebText
    Private dac As TELLERA.Common.DataAccessComponent
    Private intParentID As Integer
    Private intParentTypeID As TELLERA.Common.Constants.ParentType
    ''' <summary>
    ''' When True, Save only validates and then reports success without writing anything.
    ''' </summary>
    Private blnBypassSave As Boolean

#End Region

#Region " Properties "

    Public Property Description() As String
        Get

            Return stcCurrentWebText.Description

        End Get

        Set(ByVal Value As String)

            stcCurrentWebText.Description = Value

        End Set
    End Property

    Public Property UsedOn() As String
        Get

            Return stcCurrentWebText.UsedOn

        End Get

        Set(ByVal Value As String)

            stcCurrentWebText.UsedOn = Value

        End Set
    End Property

    Public Property LookupKey() As String
        Get

            Return stcCurrentWebText.LookupKey

        End Get

        Set(ByVal Value As String)

            stcCurrentWebText.LookupKey = Value

        End Set
    End Property

    Public Property Text() As String
        Get

            Return stcCurrentWebText.Text

        End Get

        Set(ByVal Value As String)

            stcCurrentWebText.Text = Value

        End Set
    End Property

    Public Property Translations() As DataView
        Get

            Return stcCurrentWebText.Translations

        End Get

        Set(ByVal Value As DataView)

            stcCurrentWebText.Translations = Value

        End Set
    End Property

    Public Property ParentID() As Integer
        Get

            Return intParentID

        End Get

        Set(ByVal Value As Integer)

            intParentID = Value

        End Set
    End Property

    ''' <summary>
    ''' This is read-only; only the parent-aware constructor sets the parent type.
    ''' </summary>
    Public ReadOnly Property ParentTypeID() As TELLERA.Common.Constants.ParentType
        Get

            Return intParentTypeID

        End Get
    End Property

    Public Property UseGlobal() As Boolean
        Get

            Return stcCurrentWebText.UseGlobal

        End Get

        Set(ByVal Value As Boolean)

            stcCurrentWebText.UseGlobal = Value

        End Set
    End Property

    Public Overloads Property BypassSave() As Boolean
        Get

            Return blnBypassSave

        End Get

        Set(ByVal Value As Boolean)

            blnBypassSave = Value

        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' The numeric ID becomes the lookup key text, so 42 loads the record whose key is "42".
    ''' </summary>
    Public Overloads Overrides Sub Load(ByVal intID As Integer)

        Load(intID.ToString)

    End Sub

    Public Overloads Sub Load(ByVal strLookupKey As String)

        dac = New TELLERA.Common.DataAccessComponent

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Read
            .Add("@LookupKey", SqlDbType.NVarChar).Value = strLookupKey
            ' A parent ID of zero means no parent, so the parent parameters are left out of the
            ' read.
            If intParentID <> 0 Then
                .Add("@ParentID", SqlDbType.Int).Value = intParentID
                .Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
            End If
        End With

        With dac.ExecuteReader(StoredProcedure, prmParams)
            'Get the Columns for our edit page
            Columns = dac.GetSchemaTable(StoredProcedure, prmParams)

            ' If no row matches, the structure keeps its earlier values. The translations are then
            ' fetched with the old LookupKey (empty on a new object), not with the key that was
            ' passed in.
            If .Read() Then
                stcCurrentWebText.Description = .Item("Description")
                stcCurrentWebText.UsedOn = Nz(.Item("UsedOn"), String.Empty)
                stcCurrentWebText.LookupKey = Nz(.Item("LookupKey"), String.Empty)
                stcCurrentWebText.Text = Nz(.Item("Text"), String.Empty)

                MyBase.DateAdded = .Item("DateAdded").ToString
                MyBase.AddedBy = .Item("AddedBy").ToString
                MyBase.DateChanged = .Item("DateChanged").ToString
                MyBase.ChangedBy = .Item("ChangedBy").ToString
                ' The change counter kept here is sent back by Save for the concurrency check.
                MyBase.ChangeCounter = .Item("ChangeCounter")
            End If
            .Close()
        End With

        'Load the translations
        stcCurrentWebText.Translations = TELLERA.Common.List.WebTextTranslations(stcCurrentWebText.LookupKey, intParentID, intParentTypeID)

        ' The component is released and cleared so the next operation starts with a fresh one.
        dac.Dispose()
        dac = Nothing
    End Sub

    Public Overloads Overrides Function Save() As Boolean

        Dim intChangeCounter As Integer
        dac = New TELLERA.Common.DataAccessComponent(True)

        ' Validated returns True only when it found no errors. Otherwise the function ends with
        ' the default False.
        If Validated() Then
            If blnBypassSave Then
                dac.Dispose()
                dac = Nothing
                Return True
            Else
                ' The update edit type is the only one Save sends.
                Dim intEditType As Integer = TELLERA.Common.Constants.EditType.Update

                Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
                With prmParams
                    .Add("@EditType", SqlDbType.Int).Value = intEditType
                    .Add("@LookupKey", SqlDbType.NVarChar).Value = stcCurrentWebText.LookupKey
                    .Add("@Text", SqlDbType.NVarChar).Value = stcCurrentWebText.Text
                    .Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                    ' The procedure compares this counter with the stored one; its Success column
                    ' reports the outcome.
                    .Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
                    If intParentID <> 0 Then
                        .Add("@ParentID", SqlDbType.Int).Value = intParentID
                        .Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
                        ' UseGlobal is sent only when the record is scoped to a parent.
                        .Add("@UseGlobal", SqlDbType.Bit).Value = stcCurrentWebText.UseGlobal
                    End If
                End With

                With dac.ExecuteReader(StoredProcedure, prmParams)
                    If .Read Then
                        ' If the reader returns no row, intChangeCounter stays 0 and is handled as
                        ' a conflict.
                        intChangeCounter = CType(.Item("Success"), Integer)
                    End If
                    .Close()
                End With

                ' A zero result counts as a concurrent change. The base is marked invalid before
                ' the exception so callers can see that state.
                If intChangeCounter = 0 Then
                    MyBase.Invalid = True
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
                Else
                    'Save the translations
                    SaveTranslations()

                    dac.Dispose()
                    dac = Nothing

                    Return True
                End If

            End If
        Else
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' Runs inside Save after the main update succeeds, using the data access component Save still
    ''' holds.
    ''' </summary>
    Private Sub SaveTranslations()
        'Save all of the web text translations

        stcCurrentWebText.Translations.RowFilter = "Edited <> 0"

        Dim drvRow As DataRowView

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams

            ' Only rows flagged as edited remain in the view. The filter stays on the view
            ' afterwards, so Translations shows only edited rows until it is reset.
            For Each drvRow In stcCurrentWebText.Translations
                ' The collection still holds the previous row's parameters, so it must be
                ' cleared before each row.
                .Clear()
                .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Update
                .Add("@LookupKey", SqlDbType.NVarChar).Value = stcCurrentWebText.LookupKey
                ' The parent parameters are always sent here, even when the parent ID is zero.
                .Add("@ParentID", SqlDbType.Int).Value = intParentID
                .Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
                .Add("@TranslationID", SqlDbType.Int).Value = drvRow("ID")
                .Add("@Text", SqlDbType.NVarChar).Value = drvRow("Text")

                ' Each edited translation is one call to the translations procedure, matched by
                ' its ID.
                dac.Execute("tellera_CFG_WebText_Edit_Translations", prmParams)
            Next

        End With

    End Sub

    Public Overloads Overrides Function Delete(ByVal intID As Integer) As Boolean

        ' Uses the same ID-to-key conversion as Load, e.g. 7 deletes key "7".
        Return Delete(intID.ToString)

    End Function

    Public Overloads Function Delete(ByVal strLookupKey As String) As Boolean

        dac = New TELLERA.Common.DataAccessComponent(True)

        ' The user is asked to confirm, using the base name. If they decline, the component is
        ' disposed and the function returns the default False.
        If TELLERA.Common.Globals.Messages.VerifyDelete(MyBase.Name) Then

            Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prmParams
                .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
                .Add("@LookupKey", SqlDbType.NVarChar).Value = strLookupKey

                ' A result of zero is treated as nothing deleted and raised as an error.
                If dac.Execute(StoredProcedure, prmParams) = 0 Then
                    Throw New System.Exception("Delete operation failed.", TELLERA.Common.Globals.Variables.TELLERAException)
                Else
                    dac.Dispose()
                    dac = Nothing
                    Return True
                End If
            End With

        Else
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    Public Overrides Function Validated() As Boolean
        Dim strTemp As String

        ' The base result is ignored; only the shared ErrorList decides the outcome below.
        MyBase.Validated()

        ' Columns is the schema captured in Load, so every column the procedure returns is
        ' visited.
        For Each drwRow As DataRow In Columns.Rows

            'Get the Column name
            strTemp = drwRow("ColumnName").ToString

            Select Case strTemp
                Case "Text"
                    ' Text is required when its column disallows nulls, and its length is limited
                    ' by ColumnSize. Failures are added to ErrorList rather than thrown.
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentWebText.Text, "Text", Not drwRow("AllowDBNull"), drwRow("ColumnSize"), ErrorList)

            End Select

            ' This is called for every column, not only the ones validated above.
            MyBase.SetSelectedField(drwRow("ColumnName"))
        Next

        ' When errors exist they are shown and the function returns the default False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

#End Region

End Class
