' Holds one kiosk profile header and the child lists shown with it, and saves them through stored
' procedures. Load reads the header row and fills each child DataView. Save writes the header
' first so a new record gets its ID, then saves each child list against that ID. Copy mode resets
' the ID to 0 and marks rows as changed, so the next Save writes the profile and its children as
' new records. The shared dac field exists only during Load, Delete or Save, and the private
' child-save routines depend on it.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants

''' <summary>
''' Kiosk profile record with its linked rooms, menus, images, translations, parameters and web
''' text. All are saved through the tellera_CFG_KioskProfile_Edit procedures and EditType codes.
''' </summary>
Public Class KioskProfile
  Inherits TELLERAObject


  ''' <summary>
  ''' Backing store for the public properties. The DataViews are the filtered views that the
  ''' child-save routines and Validated change the RowFilter on.
  ''' </summary>
  Private Structure stcKioskProfile
    Dim Description As String
    Dim BuildingID As Integer
    Dim FloorID As Integer
    Dim AreaID As Integer
    Dim DefaultTranslationID As Integer
    Dim DefaultImageID As Integer
    Dim Rooms As DataView
    Dim MenuItems As DataView
    Dim Images As DataView
    Dim Translations As DataView
    Dim Parameters As DataView
    Dim WebText As DataView
    ''' <summary>
    ''' WebText objects are queued here by the Copy setter and written out by SaveWebText.
    ''' </summary>
    Dim WebTextValues As List(Of WebText)
  End Structure

  Private stcCurrentKioskProfile As stcKioskProfile
  ''' <summary>
  ''' Created at the start of Load, Delete and Save and disposed at their end. SaveMenuItems and
  ''' SaveTranslations reuse its parameter collection, so they only work while Save holds it open.
  ''' </summary>
  Private dac As Common.DataAccessComponent
  ''' <summary>
  ''' Passed to every List.Images call and read by Validated to find the image Description column's
  ''' nullability and size. It is not assigned anywhere else in this class.
  ''' </summary>
  Private dtbImageColumns As DataTable
  Private blnCopy As Boolean
  ''' <summary>
  ''' ID of the profile being copied from. The Copy setter reads it to load the source web text, so
  ''' it must be set before Copy is set to True.
  ''' </summary>
  Private intCopyID As Integer

  Public Property Description() As String
    Get
      Return stcCurrentKioskProfile.Description
    End Get
    Set(ByVal value As String)
      stcCurrentKioskProfile.Description = value
    End Set
  End Property

  Public Property BuildingID() As Integer
    Get
      Return stcCurrentKioskProfile.BuildingID
    End Get
    Set(ByVal value As Integer)
      stcCurrentKioskProfile.BuildingID = value
    End Set
  End Property

  Public Property FloorID() As Integer
    Get
      Return stcCurrentKioskProfile.FloorID
    End Get
    Set(ByVal value As Integer)
      stcCurrentKioskProfile.FloorID = value
    End Set
  End Property

  Public Property AreaID() As Integer
    Get
      Return stcCurrentKioskProfile.AreaID
    End Get
    Set(ByVal value As Integer)
      stcCurrentKioskProfile.AreaID = value
    End Set
  End Property

  Public Property DefaultTranslationID() As Integer
    Get
      Return stcCurrentKioskProfile.DefaultTranslationID
    End Get
    Set(ByVal value As Integer)
      stcCurrentKioskProfile.DefaultTranslationID = value
    End Set
  End Property

  Public Property DefaultImageID() As Integer
    Get
      Return stcCurrentKioskProfile.DefaultImageID
    End Get
    Set(ByVal value As Integer)
      stcCurrentKioskProfile.DefaultImageID = value
    End Set
  End Property


  Public Property Rooms() As DataView
    Get
      Return stcCurrentKioskProfile.Rooms
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.Rooms = value
    End Set
  End Property

  Public Property MenuItems() As DataView
    Get
      Return stcCurrentKioskProfile.MenuItems
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.MenuItems = value
    End Set
  End Property

  Public Property Images() As DataView
    Get
      Return stcCurrentKioskProfile.Images
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.Images = value
    End Set
  End Property

  Public Property Translations() As DataView
    Get
      Return stcCurrentKioskProfile.Translations
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.Translations = value
    End Set
  End Property

  Public ReadOnly Property ImageColumnDefinition() As DataTable
    Get
      Return dtbImageColumns
    End Get
  End Property

  Public Property Copy() As Boolean
    Get
      Return blnCopy
    End Get
    Set(ByVal value As Boolean)
      blnCopy = value

      ' Setting Copy to False only clears the flag. Setting it to True sets ID to 0, so the next
      ' Save takes the Add path.
      If blnCopy Then
        ID = 0
        ' The current filters are saved so they can be put back after the temporary UseGlobal = 0
        ' filters below.
        Dim strParameterFilter As String = stcCurrentKioskProfile.Parameters.RowFilter
        Dim strWebTextFilter As String = stcCurrentKioskProfile.WebText.RowFilter
        stcCurrentKioskProfile.Parameters.RowFilter = "UseGlobal = 0"
        For Each drvParameter As DataRowView In stcCurrentKioskProfile.Parameters
          ' Only profile-specific parameters get Edited = 1. SaveParameters filters on Edited <>
          ' 0, so these rows are re-saved under the new ID.
          drvParameter("Edited") = 1
        Next
        ' AcceptChanges commits the Edited flags as the rows' base values, so the rows no longer
        ' count as pending changes in the table.
        stcCurrentKioskProfile.Parameters.Table.AcceptChanges()
        stcCurrentKioskProfile.Parameters.RowFilter = strParameterFilter

        stcCurrentKioskProfile.WebText.RowFilter = "UseGlobal = 0"
        Dim txtLoader As WebText = Nothing
        For Each drvWebText As DataRowView In stcCurrentKioskProfile.WebText
          ' Each entry is loaded from the source profile (intCopyID). Its ParentID is 0 at this
          ' point because ID was just cleared, and SaveWebText replaces it with the new ID.
          txtLoader = New WebText(intCopyID, ParentType.KioskProfile)
          txtLoader.Load(drvWebText("Lookup Key"))
          txtLoader.ParentID = ID
          txtLoader.BypassSave = True
          ' Only translations that actually hold text are marked Edited. The filter is then
          ' cleared so the WebText object sees all of its translations again.
          txtLoader.Translations.RowFilter = "Text Is Not Null"
          For Each drvTranslation As DataRowView In txtLoader.Translations
            drvTranslation("Edited") = 1
          Next
          txtLoader.Translations.Table.AcceptChanges()
          txtLoader.Translations.RowFilter = String.Empty
          stcCurrentKioskProfile.WebTextValues.Add(txtLoader)
          drvWebText("Edited") = 1
        Next
        stcCurrentKioskProfile.WebText.Table.AcceptChanges()
        stcCurrentKioskProfile.WebText.RowFilter = strWebTextFilter
      End If
    End Set
  End Property

  Public Property CopyID() As Integer
    Get
      Return intCopyID
    End Get
    Set(ByVal value As Integer)
      intCopyID = value
    End Set
  End Property

  Public Property Parameters() As DataView
    Get
      Return stcCurrentKioskProfile.Parameters
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.Parameters = value
    End Set
  End Property

  Public Property WebText() As DataView
    Get
      Return stcCurrentKioskProfile.WebText
    End Get
    Set(ByVal value As DataView)
      stcCurrentKioskProfile.WebText = value
    End Set
  End Property

  Public Property WebTextValues() As List(Of WebText)
    Get
      Return stcCurrentKioskProfile.WebTextValues
    End Get
    Set(ByVal value As List(Of WebText))
      stcCurrentKioskProfile.WebTextValues = value
    End Set
  End Property

  Public Sub New()
    MyBase.New("Kiosk Profile", "tellera_CFG_KioskProfile_Edit")
    With stcCurrentKioskProfile
      ' -1 is the starting value for floor and area on a new profile, before a user picks one.
      .FloorID = -1
      .AreaID = -1
      ' Parent ID 0 gives the image list for a profile that has no record yet.
      .Images = List.Images(0, ParentType.KioskProfile, True, dtbImageColumns)
      .WebTextValues = New List(Of WebText)
    End With
    MyBase.Active = True
  End Sub

  Public Overrides Sub Load(ByVal intKioskProfileID As Integer)
    dac = New Common.DataAccessComponent
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection

    sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
    sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intKioskProfileID
    Dim drdProfile As DataTableReader = dac.ExecuteReader(StoredProcedure, sqlParameterCollection)

    ' This schema of the Load result drives Validated, which matches each column name to a field
    ' and uses its AllowDBNull and ColumnSize.
    Columns = dac.GetSchemaTable(StoredProcedure, sqlParameterCollection)

    ' If no row is returned, the header fields keep their previous values, but the child lists
    ' below are still loaded for the current ID.
    If drdProfile.Read Then
      ID = drdProfile("ID")
      With stcCurrentKioskProfile
        .Description = drdProfile("Description")
        .BuildingID = drdProfile("BuildingID")
        .FloorID = drdProfile("FloorID")
        .AreaID = drdProfile("AreaID")
        .DefaultTranslationID = drdProfile("DefaultTranslationID")
        .DefaultImageID = drdProfile("DefaultImageID")
        ' The dates are stored as strings formatted with the user's short date-time format, not as
        ' DateTime values.
        DateAdded = Format(drdProfile("DateAdded"), TELLERAUser.FormatDateTimeShort)
        AddedBy = drdProfile("AddedBy")
        DateChanged = Format(drdProfile("DateChanged"), TELLERAUser.FormatDateTimeShort)
        ChangedBy = drdProfile("ChangedBy")
        Active = drdProfile("Active")
        ChangeCounter = drdProfile("ChangeCounter")
      End With
    End If
    drdProfile.Close()

    With stcCurrentKioskProfile
      ' Child lists are loaded after the reader is closed and after ID is set, so they are fetched
      ' for the loaded profile.
      .Rooms = List.Rooms(RoomParentType.KioskProfile, ID, 0)
      .MenuItems = List.KioskMenus(ID)
      .Images = List.Images(ID, ParentType.KioskProfile, True, dtbImageColumns)
      .Translations = List.KioskTranslations(ID)
      .Parameters = LocalList.Registry(ID, ParentType.KioskProfile)
      .WebText = LocalList.WebText(WebTextParentType.KioskProfile, ParentType.KioskProfile, ID)
    End With

    dac.Dispose()
    dac = Nothing
    sqlParameterCollection = Nothing
    drdProfile = Nothing
  End Sub

  Public Overrides Function Delete(ByVal intProfileID As Integer) As Boolean
    dac = New Common.DataAccessComponent
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection

    Try
    ' If the user declines the confirmation, nothing is sent to the database and False is
    ' returned. The Finally block still disposes dac.
    If Messages.VerifyDelete(MyBase.Name) Then
      sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
      sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intProfileID
      ' A result of 0 from Execute is treated as failure and raised as an TELLERA exception.
      If dac.Execute(MyBase.StoredProcedure, sqlParameterCollection) = 0 Then
        Throw New Exception("Delete operation failed.", Variables.TELLERAException)
      End If

      Return True
    Else
      Return False
    End If
    Finally
      If dac IsNot Nothing Then
        dac.Dispose()
        dac = Nothing
      End If
    End Try
  End Function

  Public Overrides Function Save() As Boolean
    dac = New Common.DataAccessComponent(True)
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection
    Dim intEditType As Integer
    Dim intSuccess As Integer

    Try
    ' If validation fails, ErrorList has already been shown to the user, and False is returned
    ' without writing anything.
    If Validated() Then
      ' ID 0 marks an unsaved or copied profile. The procedure then returns the new key as
      ' NextCounter instead of a Success flag.
      If ID = 0 Then
        intEditType = EditType.Add
      Else
        intEditType = EditType.Save
      End If

      sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
      sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = ID
      sqlParameterCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentKioskProfile.Description
      sqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = stcCurrentKioskProfile.BuildingID
      sqlParameterCollection.Add("@FloorID", SqlDbType.Int).Value = stcCurrentKioskProfile.FloorID
      sqlParameterCollection.Add("@AreaID", SqlDbType.Int).Value = stcCurrentKioskProfile.AreaID
      sqlParameterCollection.Add("@DefaultTranslationID", SqlDbType.Int).Value = stcCurrentKioskProfile.DefaultTranslationID
      sqlParameterCollection.Add("@DefaultImageID", SqlDbType.Int).Value = stcCurrentKioskProfile.DefaultImageID
      sqlParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
      sqlParameterCollection.Add("@Active", SqlDbType.Bit).Value = Active
      ' ChangeCounter is sent with the save so the procedure can detect a concurrent edit. A
      ' returned Success of 0 leads to the exception below.
      sqlParameterCollection.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

      Dim drdProfile As DataTableReader = dac.ExecuteReader(StoredProcedure, sqlParameterCollection)
      If intEditType = EditType.Add Then
        If drdProfile.Read Then
          ID = drdProfile("NextCounter")
          drdProfile.Close()
          ' A Boolean stored in an Integer in VB becomes -1 for True. So a new ID of 17 gives
          ' intSuccess = -1, which passes the zero check below. An ID of 0 gives 0 and raises the
          ' exception.
          intSuccess = ID > 0
        End If
      Else
        If drdProfile.Read Then
          intSuccess = drdProfile("Success")
          drdProfile.Close()
        End If
      End If

      ' intSuccess stays 0 if the reader returned no row, so an empty result also counts as a
      ' failure.
      If intSuccess = 0 Then
        Invalid = True
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
      End If

      If blnCopy Then
        ' In copy mode every child row is rebased to "not originally linked", and filters are
        ' cleared so every row is reached. For example, a menu row with Selected = 1 gets
        ' OriginalValue 0, so the filter OriginalValue <> Selected matches it and it is re-added.
        ' An unselected row has 0 = 0 and is skipped.
        stcCurrentKioskProfile.Rooms.RowFilter = String.Empty
        For Each drvRoom As DataRowView In stcCurrentKioskProfile.Rooms
          drvRoom("OriginalValue") = 0
        Next
        stcCurrentKioskProfile.Rooms.Table.AcceptChanges()
        stcCurrentKioskProfile.MenuItems.RowFilter = String.Empty
        For Each drvMenuItem As DataRowView In stcCurrentKioskProfile.MenuItems
          drvMenuItem("OriginalValue") = 0
        Next
        stcCurrentKioskProfile.MenuItems.Table.AcceptChanges()
        stcCurrentKioskProfile.Images.RowFilter = String.Empty
        For Each drvImage As DataRowView In stcCurrentKioskProfile.Images
          ' Images are marked not pre-existing and edited, so SaveChildren.Images receives them as
          ' new rows for this profile.
          drvImage("PreExisting") = 0
          drvImage("Edited") = 1
        Next
        stcCurrentKioskProfile.Images.Table.AcceptChanges()
        stcCurrentKioskProfile.Translations.RowFilter = String.Empty
        For Each drvTranslation As DataRowView In stcCurrentKioskProfile.Translations
          drvTranslation("OriginalValue") = 0
        Next
        stcCurrentKioskProfile.Translations.Table.AcceptChanges()
      End If

      ' The children are saved only after the header, because each one writes against ID, and on
      ' an Add that ID is only known after the header insert.
      SaveChildren.Rooms(Me)
      SaveMenuItems()
      SaveChildren.Images(Me)
      SaveTranslations()
      SaveParameters()
      SaveWebText()

      Return True
    Else
      Return False
    End If
    Finally
      If dac IsNot Nothing Then
        dac.Dispose()
        dac = Nothing
      End If
    End Try
  End Function

  Private Sub SaveMenuItems()
    Dim drvMenuItem As DataRowView
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection

    ' A row is sent if its selection changed or if its position changed. A selected row whose
    ' Sequence moved from 2 to 3 is sent as an Add with the new Sequence, even though it was
    ' already linked.
    stcCurrentKioskProfile.MenuItems.RowFilter = "OriginalValue <> Selected OR OriginalSequence <> Sequence"
    For Each drvMenuItem In stcCurrentKioskProfile.MenuItems
      ' The collection is cleared on each pass because the same dac parameter collection is reused
      ' for every call, including the header save.
      sqlParameterCollection.Clear()

      If drvMenuItem("Selected") = 1 Then
        sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Add
        sqlParameterCollection.Add("@KioskProfileID", SqlDbType.Int).Value = ID
        sqlParameterCollection.Add("@MenuID", SqlDbType.Int).Value = drvMenuItem("ID")
        sqlParameterCollection.Add("@Sequence", SqlDbType.Int).Value = drvMenuItem("Sequence")
      Else
        sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
        sqlParameterCollection.Add("@KioskProfileID", SqlDbType.Int).Value = ID
        sqlParameterCollection.Add("@MenuID", SqlDbType.Int).Value = drvMenuItem("ID")
      End If

      dac.Execute("tellera_CFG_KioskProfile_Edit_MenuItems", sqlParameterCollection)
    Next

    sqlParameterCollection = Nothing
    drvMenuItem = Nothing
  End Sub

  Private Sub SaveTranslations()
    Dim drvTranslation As DataRowView
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection

    ' Only rows whose Selected value differs from OriginalValue are sent. Selected = 1 adds the
    ' link, and anything else deletes it.
    stcCurrentKioskProfile.Translations.RowFilter = "OriginalValue <> Selected"
    For Each drvTranslation In stcCurrentKioskProfile.Translations
      sqlParameterCollection.Clear()

      If drvTranslation("Selected") = 1 Then
        sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Add
        sqlParameterCollection.Add("@KioskProfileID", SqlDbType.Int).Value = ID
        sqlParameterCollection.Add("@TranslationID", SqlDbType.Int).Value = drvTranslation("ID")
      Else
        sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
        sqlParameterCollection.Add("@KioskProfileID", SqlDbType.Int).Value = ID
        sqlParameterCollection.Add("@TranslationID", SqlDbType.Int).Value = drvTranslation("ID")
      End If

      dac.Execute("tellera_CFG_KioskProfile_Edit_Translations", sqlParameterCollection)
    Next

    sqlParameterCollection = Nothing
    drvTranslation = Nothing
  End Sub

  Private Sub SaveParameters()
    Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection
    Dim drvParameter As DataRowView

    ' Rows reach this loop when the user edited them or when the Copy setter marked them. The
    ' RowFilter stays set to Edited <> 0 after the method returns.
    stcCurrentKioskProfile.Parameters.RowFilter = "Edited <> 0"
    For Each drvParameter In stcCurrentKioskProfile.Parameters
      ' Each parameter is saved through its own Registry object, loaded by KeyValue under this
      ' profile's ID. The object's Type then decides which typed property receives ActualValue.
      Dim regEntry As New Registry(ID, ParentType.KioskProfile)
      regEntry.Load(drvParameter("KeyValue").ToString)
      ' A parameter that follows the global setting only gets its UseGlobal flag saved. Its local
      ' value and DisplayValue are left untouched.
      If drvParameter("UseGlobal") <> 0 Then
        regEntry.UseGlobal = True
      Else
        regEntry.UseGlobal = False
        regEntry.DisplayValue = drvParameter("Value")
        Select Case regEntry.Type
          Case Registry.RegistryType.Text
            regEntry.Text = drvParameter("ActualValue")
          Case Registry.RegistryType.YesNo, Registry.RegistryType.ComboBox, Registry.RegistryType.Number, Registry.RegistryType.Number, Registry.RegistryType.Number, Registry.RegistryType.Number
            regEntry.Number = drvParameter("ActualValue")
          Case Registry.RegistryType.DoubleValue
            regEntry.DoubleValue = drvParameter("ActualValue")
          Case Registry.RegistryType.Date
            regEntry.Date = drvParameter("ActualValue")
          Case Registry.RegistryType.Memo
            regEntry.Memo = drvParameter("ActualValue")
        End Select
      End If
      regEntry.Save()
    Next

    drvParameter = Nothing
  End Sub

  Private Sub SaveWebText()
    ' Each queued entry has BypassSave cleared and ParentID set to the saved profile's ID before
    ' it is saved, so entries queued by Copy end up under the new profile.
    For Each txtWebText As WebText In stcCurrentKioskProfile.WebTextValues
      txtWebText.BypassSave = False
      txtWebText.ParentID = ID
      txtWebText.Save()
    Next
  End Sub

  Public Overrides Function Validated() As Boolean

    ' Base validation runs first. The checks below then report into ErrorList, which is shown once
    ' at the end.
    MyBase.Validated()
    For Each drwField As DataRow In Columns.Rows
      Select Case drwField("ColumnName").ToString
        Case "Description"
          ' A field is required when its schema column disallows nulls. Its maximum length comes
          ' from the column's ColumnSize.
          ValidateFieldString(stcCurrentKioskProfile.Description, "Description", Not drwField("AllowDBNull"), drwField("ColumnSize"), ErrorList)
          ' The duplicate check passes this record's ID so the record itself is not counted as a
          ' duplicate.
          CheckForDuplicates("tblWebKioskProfile", "Description", stcCurrentKioskProfile.Description, "ID", ID, ErrorList)
        Case "BuildingID"
          ValidateFieldComboBox(stcCurrentKioskProfile.BuildingID, Variables.TELLERASettings.BuildingTitleSingular, ErrorList)
        Case "FloorID"
          ValidateFieldComboBox(stcCurrentKioskProfile.FloorID, "Floor", ErrorList)
        Case "AreaID"
          ValidateFieldComboBox(stcCurrentKioskProfile.AreaID, Variables.TELLERASettings.AreaTitleSingular, ErrorList)
        Case "DefaultTranslationID"
          ValidateFieldComboBox(stcCurrentKioskProfile.DefaultTranslationID, "Default Translation", ErrorList)
        Case "DefaultImageID"
          ValidateFieldComboBox(stcCurrentKioskProfile.DefaultImageID, "Default Floor Plan", ErrorList)
      End Select
      SetSelectedField(drwField("ColumnName"))
    Next

    ' Validation works on a copy of the images table, so filtering for Edited = 1 here does not
    ' change the RowFilter of the Images view that the save code uses.
    Dim dvwImages As New DataView(stcCurrentKioskProfile.Images.Table.Copy)
    dvwImages.RowFilter = "Edited = 1"

    For Each drvImage As DataRowView In dvwImages
      For Each drwField As DataRow In dtbImageColumns.Rows
        If drwField("ColumnName") = "Description" Then
          ' A null image description is treated as an empty string before checking. The inner loop
          ' stops once the Description column definition is found.
          ValidateFieldString(Nz(drvImage("Description"), String.Empty), "Image Description", Not drwField("AllowDBNull"), drwField("ColumnSize"))
          Exit For
        End If
      Next
    Next

    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      Return False
    Else
      Return True
    End If
  End Function

End Class
