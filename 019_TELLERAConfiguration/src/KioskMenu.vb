' Wraps one kiosk menu record so it can be loaded, edited and saved through a shared stored
' procedure, along with its per-language translation rows. Load reads the record and its column
' schema, then pulls the translation list for the loaded ID. Save runs Validated first, which
' checks the description against that schema and limits edited translations to 50 characters. It
' then adds or updates the record with a change-counter check, and finally writes back only the
' translation rows flagged as edited. The data access component is created at the start of Load
' and Save, disposed at the end, and shared with SaveTranslations for the length of a save.
Imports System.Data
Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects

Public Class KioskMenu
    Inherits TELLERAObject

#Region " Class Attributes "
    ''' <summary>
    ''' Exists only while Load or Save runs; SaveTranslations depends on it still being open, so it
    ''' must be called before Save disposes it.
    ''' </summary>
    Private dac As Common.DataAccessComponent

    ''' <summary>
    ''' Holds the editable state; MenuName is filled only by Load and is never sent back by Save,
    ''' which is why its property has no setter.
    ''' </summary>
    Private Structure stcKioskMenu
        Dim MenuName As String
        Dim MenuDescription As String
        Dim Translations As DataView
    End Structure
    Private stcCurrentKioskMenu As stcKioskMenu
#End Region

#Region " Public Properties "
    Public ReadOnly Property MenuName As String
        Get
            Return stcCurrentKioskMenu.MenuName
        End Get
    End Property

    Public Property MenuDescription As String
        Get
            Return stcCurrentKioskMenu.MenuDescription
        End Get
        Set(value As String)
            stcCurrentKioskMenu.MenuDescription = value
        End Set
    End Property

    Public Property Translations As DataView
        Get
            Return stcCurrentKioskMenu.Translations
        End Get
        Set(value As DataView)
            stcCurrentKioskMenu.Translations = value
        End Set
    End Property

#End Region

#Region " Constructor (New) "
    ''' <summary>
    ''' Constructor for new Kiosk Menu objects
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Registers the display name and the procedure that handles load, add and update, selected
        ' through the @EditType parameter.
        MyBase.New("Kiosk Menu", "tellera_CFG_KioskMenu_Edit")

        ' Initialize the Structure
        stcCurrentKioskMenu = New stcKioskMenu()
    End Sub

#End Region

#Region " Methods "

#Region " Public Methods "
    ''' <summary>
    ''' Load values into structure
    ''' </summary>
    ''' <param name="intKioskMenuID">ID of the KioskMenu to be retrieved</param>
    ''' <remarks></remarks>
    Public Overrides Sub Load(ByVal intKioskMenuID As Integer)
        ' Execute Database Load Stored Procedure
        dac = New Common.DataAccessComponent()

        ' Set Parameter
        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
        prmCollection.Add("@ID", SqlDbType.Int).Value = intKioskMenuID

        ' Execute Stored Procedure
        Dim drdReader As DataTableReader
        drdReader = dac.ExecuteReader(StoredProcedure, prmCollection)
        ' Columns keeps the procedure's result schema, which Validated later walks to find the
        ' allowed size and nullability of MenuDescription.
        Columns = dac.GetSchemaTable(StoredProcedure, prmCollection)

        ' When no row comes back, ID and the other fields keep their earlier values, and
        ' translations are still fetched for that ID.
        If drdReader.Read() Then
            ID = CType(drdReader("ID"), Integer)
            stcCurrentKioskMenu.MenuName = CType(drdReader("MenuName"), String)
            stcCurrentKioskMenu.MenuDescription = CType(drdReader("MenuDescription"), String)

            ' TELLERAObject Properties
            DateAdded = CType(drdReader("DateAdded"), String)
            AddedBy = CType(drdReader("AddedBy"), String)
            DateChanged = CType(drdReader("DateChanged"), String)
            ChangedBy = CType(drdReader("ChangedBy"), String)
            ' The counter read here is sent back by Save so the procedure can spot edits made by
            ' someone else since this load.
            ChangeCounter = CType(drdReader("ChangeCounter"), Integer)
        End If

        drdReader.Close()

        ' Translations are fetched only after the reader is closed and ID has been set from the
        ' row.
        stcCurrentKioskMenu.Translations = Common.List.KioskMenuTranslations(ID)

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
    End Sub

    ''' <summary>
    ''' Saves the object to the database
    ''' </summary>
    ''' <returns>True - Save was Successful
    ''' False - Save was not successful
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function Save() As Boolean
        dac = New Common.DataAccessComponent()

        Dim blnSuccess As Boolean
        Dim intEditType As Integer
        Dim intProcessed As Integer
        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection()

        ' Validation failure shows its errors and returns False without touching the database;
        ' only a conflict throws.
        If Validated() Then
            ' ID 0 means the record has not been stored yet, so it is added rather than updated.
            If ID = 0 Then
                intEditType = Common.Constants.EditType.Add
            Else
                intEditType = Common.Constants.EditType.Update
            End If

            prmCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmCollection.Add("@ID", SqlDbType.Int).Value = ID

            prmCollection.Add("@MenuDescription", SqlDbType.NVarChar).Value = stcCurrentKioskMenu.MenuDescription

            prmCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmCollection.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            Dim drdReader As DataTableReader
            drdReader = dac.ExecuteReader(StoredProcedure, prmCollection)

            ' Get Next ID/Change Counter for New Records
            If intEditType = Common.Constants.EditType.Add Then
                If drdReader.Read() Then
                    ID = CType(drdReader("NextCounter"), Integer)
                    drdReader.Close()
                    ' VB converts True to -1, so a positive new ID gives intProcessed = -1
                    ' (non-zero, success), and an ID of 0 or less gives 0, which triggers the
                    ' conflict path.
                    intProcessed = CInt(ID > 0)
                End If
                ' Check Change Counter for Updates
            Else
                If drdReader.Read() Then
                    ' On update the procedure reports Success; 0 means the ChangeCounter no longer
                    ' matched the stored one.
                    intProcessed = CType(drdReader("Success"), Integer)
                    drdReader.Close()
                End If
            End If

            ' intProcessed also stays 0 if the reader returned no row, so a missing result is
            ' treated the same as a conflict.
            If intProcessed = 0 Then
                ' Another user has made changes to the record.
                Invalid = True
                drdReader.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' This runs after an add has replaced ID, so translations are linked to the new
            ' record's ID.
            SaveTranslations()

            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing

            blnSuccess = True
        Else
            dac.Dispose()
            dac = Nothing
        End If

        Return blnSuccess
    End Function

    Private Sub SaveTranslations()
        ' Retrieve only the translation records that were created or updated.
        Dim strRowFilter As String = stcCurrentKioskMenu.Translations.RowFilter
        ' The caller's filter is saved and then restored afterwards, so the bound grid sees the
        ' same rows once the save is done.
        stcCurrentKioskMenu.Translations.RowFilter = "Edited <> 0"

        Dim drvTranslation As DataRowView
        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection

        For Each drvTranslation In stcCurrentKioskMenu.Translations
            ' The component's shared parameter collection is cleared for each row, so no
            ' parameters carry over from the previous call.
            prmCollection.Clear()
            ' Every edited translation is sent as an update, even when the menu itself was just
            ' added.
            prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Update
            prmCollection.Add("@MenuID", SqlDbType.Int).Value = ID
            prmCollection.Add("@TranslationID", SqlDbType.Int).Value = drvTranslation("ID")

            prmCollection.Add("@MenuDescription", SqlDbType.NVarChar).Value = drvTranslation("Description")
            dac.Execute("tellera_CFG_KioskMenu_Edit_Translations", prmCollection)
        Next

        stcCurrentKioskMenu.Translations.RowFilter = strRowFilter

        prmCollection = Nothing
        drvTranslation = Nothing
    End Sub

    ''' <summary>
    ''' Deletes a Kiosk Menu from the database
    ''' </summary>
    ''' <param name="intKioskMenuID">ID of the kiosk menu to be deleted</param>
    ''' <returns>True - The kiosk menu was deleted successfully
    ''' False - The kiosk menu was not deleted successfully</returns>
    ''' <remarks></remarks>
    Public Overrides Function Delete(ByVal intKioskMenuID As Integer) As Boolean
        Dim blnSuccess As Boolean

        Return blnSuccess
    End Function

#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Validate the form fields before persist the object in database.
    ''' </summary>
    ''' <returns>ErrorList containing any validation errors</returns>
    ''' <remarks></remarks>
    Public Overrides Function Validated() As Boolean
        Dim blnSuccess As Boolean
        Dim drvTranslation As DataRowView
        Dim drvTranslations As DataView

        MyBase.Validated()

        ' The loop goes through every schema column, but only MenuDescription is checked; the
        ' required flag and size come from the database schema.
        For Each drwColumn As DataRow In Columns.Rows
            Select Case drwColumn("ColumnName").ToString()
                Case "MenuDescription"
                    ValidateFieldString(stcCurrentKioskMenu.MenuDescription, "Description", Not drwColumn("AllowDBNull"), CType(drwColumn("ColumnSize"), Integer), ErrorList)
            End Select
            SetSelectedField(CType(drwColumn("ColumnName"), String))
        Next

        ' Check the Translations and make sure they are not too long
        drvTranslations = New DataView(stcCurrentKioskMenu.Translations.Table)
        drvTranslations.RowFilter = "Edited <> 0"
        For Each drvTranslation In drvTranslations
            ' A 51-character description fails here; the loop stops at the first failure, so only
            ' one message is added however many rows are too long.
            If drvTranslation("Description").ToString().Length > 50 Then
                ErrorList.Add("Each Translation must be 50 characters long or less.")
                Exit For
            End If
        Next

        ' Errors gathered by the base validation and by the checks above are shown together.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            blnSuccess = True
        End If

        Return blnSuccess
    End Function

#End Region

#End Region
End Class
