' Keeps one category's settings in memory and moves them to and from the database through the
' tellera_CFG_Category_Edit stored procedure, along with the category's child lists of
' calculations, users, required attendee fields, states and buildings. Load fills a private
' structure and the child DataViews and records the buildings filter. The public properties read
' and write that structure. Save validates, writes the main row, then calls SaveStates,
' SaveBuildings and SaveRequiredFields, which all use the dac field that Save creates. Delete
' refuses while service orders or resources still point at the category, and asks the user before
' removing it.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class Category
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Private Members "

    ''' <summary>
    ''' Backing store for almost every public property. The scalar fields mirror columns of the row
    ''' that Load reads. The DataView fields hold the child lists that the Save helpers walk.
    ''' </summary>
    Private Structure stcCategory
        Dim DefaultServeTypeID As Integer
        Dim ResourceCategoryTypeCode As String
        Dim Description As String
        Dim PrintSequence As Double
        Dim MaintainInventory As Boolean
        Dim EmailAddress As String
        Dim EmailNotificationDays As Integer
        Dim AllBuildings As Boolean
        Dim ProviderName As String
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim ZipCode As String
        Dim Country As String
        Dim Phone As String
        Dim Fax As String
        Dim InternationalFormat As Boolean
        Dim DisplayOnWeb As Boolean
        Dim ExpandGroupings As Boolean
        Dim UseCutOff As Boolean
        Dim CutOffTime As DateTime
        Dim CutOffDays As Integer
        Dim CutOffHours As Integer
        ''' <summary>
        ''' Read from the row in Load and exposed as a property, but not among the parameters that
        ''' Save sends.
        ''' </summary>
        Dim ServiceOrdersExist As Boolean
        Dim QuickMode As Boolean
        Dim QuickModeQuantityFlag As Constants.QuickModeQuantityFlag
        Dim AllowServiceOnlyRequest As Boolean
        Dim ExpressCheckout As Boolean
        Dim DefaultTimeInUseMethod As Constants.ResourceBlock
        Dim AllowNotesEdit As Boolean
        Dim DefaultQuantityType As Constants.DefaultQuantityType
        Dim BillingReferenceRequired As Boolean
        Dim PONumberRequired As Boolean
        Dim WebSequence As Integer
        Dim UseProductionAreas As Boolean
        ''' <summary>
        ''' Filled only by Load and exposed read-only, so callers can read it but can't change it.
        ''' </summary>
        Dim ProductionAreasExist As Boolean
        Dim ExternalService As Boolean
        Dim ExternalProvider As String
        Dim DefaultStateID As Integer
        Dim UseStates As Boolean
        ''' <summary>
        ''' Never read from the main row. Load sets it to True when at least one service order of
        ''' this category has a nonzero StateID.
        ''' </summary>
        Dim StatesInUse As Boolean
        Dim Calculations As DataView
        Dim Buildings As DataView
        Dim Users As DataView
        Dim RequiredFields As DataView
        Dim States As DataView
    End Structure

    ''' <summary>
    ''' All per-category state lives here, so a fresh instance starts from the defaults set in New
    ''' and from whatever Load copies in.
    ''' </summary>
    Private stcCurrentCategory As New stcCategory
    ''' <summary>
    ''' RowFilter that the buildings view had straight after Load. The Buildings setter reapplies it
    ''' before marking rows as selected.
    ''' </summary>
    Private strFilterBuildings As String
    ''' <summary>
    ''' Shared by Save and its helpers. Load, Save, Delete and Validated each assign a new instance,
    ''' and Load, Save and Delete dispose it and set it to Nothing when they finish.
    ''' </summary>
    Private dac As DataAccessComponent
    ''' <summary>
    ''' Passed to List.CategoryStates on every states load. StateColumnDefinition returns whatever
    ''' this field holds.
    ''' </summary>
    Private dtbStateColumns As DataTable

#End Region

#Region " Public Members "

    ''' <summary>
    ''' Sets defaults for a new, unsaved category. ID is not set here and stays at the base class
    ''' value until Load or Save assigns it.
    ''' </summary>
    Public Sub New()
        ' The stored procedure name given here becomes StoredProcedure, which Load, Save and
        ' Delete all execute.
        MyBase.New("Category", "tellera_CFG_Category_Edit")

        Active = True
        CurrencySymbolID = 1
        BEOColumn = 1

        stcCurrentCategory.QuickModeQuantityFlag = Constants.QuickModeQuantityFlag.Both
        stcCurrentCategory.MaintainInventory = True
        stcCurrentCategory.DefaultTimeInUseMethod = Constants.ResourceBlock.DirectBill
        stcCurrentCategory.AllowNotesEdit = True
        AllowWeekendAdd = True
        ' Without the Web licence key the category covers all buildings and is hidden from the
        ' web. With the key it is shown on the web, and AllBuildings keeps its default value.
        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web) Then
            stcCurrentCategory.AllBuildings = True
            stcCurrentCategory.DisplayOnWeb = False
        Else
            stcCurrentCategory.DisplayOnWeb = True
        End If
        ' Category ID 0 loads the states list with no saved states. Load uses the same call when
        ' UseStates is off.
        stcCurrentCategory.States = TELLERA.Common.List.CategoryStates(0, True, True, dtbStateColumns, False)

    End Sub

    ''' <summary>
    ''' Reads one category row and its child lists. If no row matches intCategoryID, ID and the
    ''' scalar fields keep their current values, yet the child lists are still reloaded for that ID.
    ''' </summary>
    Public Overrides Sub Load(intCategoryID As Integer)
        Dim dtrCategory As DataTableReader
        Dim prmParameterCollection As SqlClient.SqlParameterCollection

        dac = New DataAccessComponent

        prmParameterCollection = dac.ParameterCollection

        With prmParameterCollection
            .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
            .Add("@ID", SqlDbType.Int).Value = intCategoryID
        End With

        dtrCategory = dac.ExecuteReader(StoredProcedure, prmParameterCollection)
        ' The schema table stored in Columns drives Validated. Only columns named here get their
        ' field checks, and Columns is assigned only here.
        Columns = dac.GetSchemaTable(StoredProcedure, prmParameterCollection)

        If dtrCategory.Read Then
            ID = CType(dtrCategory("ID"), Integer)
            stcCurrentCategory.DefaultServeTypeID = CType(dtrCategory("DefaultServeTypeID"), Integer)
            stcCurrentCategory.ResourceCategoryTypeCode = CType(dtrCategory("ResourceCategoryTypeCode"), String)
            stcCurrentCategory.Description = CType(dtrCategory("Description"), String)
            stcCurrentCategory.PrintSequence = CType(dtrCategory("PrintSequence"), Double)
            stcCurrentCategory.MaintainInventory = CType(dtrCategory("MaintainInventory"), Boolean)
            ' The dates are stored as text formatted with the current user's short date-time
            ' format, not as Date values.
            DateAdded = Format(dtrCategory("DateAdded"), Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = CType(dtrCategory("AddedBy"), String)
            DateChanged = Format(dtrCategory("DateChanged"), Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = CType(dtrCategory("ChangedBy"), String)
            Active = CType(dtrCategory("Active"), Boolean)
            ' Nz turns a DBNull column into Nothing before the cast, so an empty nullable text
            ' column becomes Nothing rather than raising a cast error.
            stcCurrentCategory.EmailAddress = CType(Functions.Nz(dtrCategory("EmailAddress"), Nothing), String)
            stcCurrentCategory.EmailNotificationDays = CType(dtrCategory("EmailNotificationDays"), Integer)
            stcCurrentCategory.AllBuildings = CType(dtrCategory("AllBuildings"), Boolean)
            stcCurrentCategory.ProviderName = CType(Functions.Nz(dtrCategory("ProviderName"), Nothing), String)
            stcCurrentCategory.Address1 = CType(Functions.Nz(dtrCategory("Address1"), Nothing), String)
            stcCurrentCategory.Address2 = CType(Functions.Nz(dtrCategory("Address2"), Nothing), String)
            stcCurrentCategory.City = CType(Functions.Nz(dtrCategory("City"), Nothing), String)
            stcCurrentCategory.State = CType(Functions.Nz(dtrCategory("State"), Nothing), String)
            stcCurrentCategory.ZipCode = CType(Functions.Nz(dtrCategory("ZipCode"), Nothing), String)
            stcCurrentCategory.Country = CType(Functions.Nz(dtrCategory("Country"), Nothing), String)
            stcCurrentCategory.Phone = CType(Functions.Nz(dtrCategory("Phone"), Nothing), String)
            stcCurrentCategory.Fax = CType(Functions.Nz(dtrCategory("Fax"), Nothing), String)
            stcCurrentCategory.InternationalFormat = CType(dtrCategory("InternationalFormat"), Boolean)
            stcCurrentCategory.DisplayOnWeb = CType(dtrCategory("DisplayOnWeb"), Boolean)
            stcCurrentCategory.ExpandGroupings = CType(dtrCategory("ExpandGroupings"), Boolean)
            stcCurrentCategory.UseCutOff = CType(dtrCategory("UseCutOff"), Boolean)
            stcCurrentCategory.CutOffTime = CType(dtrCategory("CutOffTime"), Date)
            stcCurrentCategory.CutOffDays = CType(dtrCategory("CutOffDays"), Integer)
            stcCurrentCategory.CutOffHours = CType(dtrCategory("CutOffHours"), Integer)
            stcCurrentCategory.QuickMode = CType(dtrCategory("QuickMode"), Boolean)
            stcCurrentCategory.QuickModeQuantityFlag = CType(dtrCategory("QuickModeQuantityFlag"), Constants.QuickModeQuantityFlag)
            stcCurrentCategory.AllowServiceOnlyRequest = CType(dtrCategory("AllowServiceOnlyRequest"), Boolean)
            stcCurrentCategory.ExpressCheckout = CType(dtrCategory("ExpressCheckout"), Boolean)
            stcCurrentCategory.DefaultTimeInUseMethod = CType(dtrCategory("DefaultTimeInUseMethod"), Constants.ResourceBlock)
            stcCurrentCategory.AllowNotesEdit = CType(dtrCategory("AllowNotesEdit"), Boolean)
            stcCurrentCategory.ServiceOrdersExist = CType(dtrCategory("ServiceOrdersExist"), Boolean)
            stcCurrentCategory.DefaultQuantityType = CType(dtrCategory("DefaultQuantityType"), Constants.DefaultQuantityType)
            stcCurrentCategory.BillingReferenceRequired = CType(dtrCategory("BillingReferenceRequired"), Boolean)
            stcCurrentCategory.PONumberRequired = CType(dtrCategory("PONumberRequired"), Boolean)
            stcCurrentCategory.WebSequence = CType(dtrCategory("WebSequence"), Integer)
            stcCurrentCategory.UseProductionAreas = CType(dtrCategory("UseProductionAreas"), Boolean)
            stcCurrentCategory.ProductionAreasExist = CType(dtrCategory("ProductionAreasExist"), Boolean)
            stcCurrentCategory.ExternalService = CType(dtrCategory("ExternalService"), Boolean)
            ' ExternalProvider and TermsAndConditions map DBNull to String.Empty instead of
            ' Nothing. Validated compares ExternalProvider with String.Empty, so a null provider
            ' still counts as missing.
            stcCurrentCategory.ExternalProvider = CType(Functions.Nz(dtrCategory("ExternalProvider"), String.Empty), String)
            stcCurrentCategory.UseStates = CType(dtrCategory("UseStates"), Boolean)
            stcCurrentCategory.DefaultStateID = CType(dtrCategory("DefaultStateID"), Integer)
            Me.ExcludeFromServicesIndicator = CType(dtrCategory("ExcludeFromServicesIndicator"), Boolean)
            Me.TermsAndConditions = CType(Functions.Nz(dtrCategory("TermsAndConditions"), String.Empty), String)
            ' These five assignments take the reader's Object value without CType and rely on VB's
            ' implicit conversion to each property's type.
            Me.CurrencySymbolID = dtrCategory("CurrencySymbolID")
            Me.BEOColumn = dtrCategory("BEOColumn")
            Me.MinAmount = dtrCategory("MinAmount")
            Me.AllowWeekendAdd = dtrCategory("AllowWeekendAdd")
            Me.Visitor = dtrCategory("Visitor")
            ' ChangeCounter is sent back by Save, and it is what lets the procedure report a
            ' concurrent edit.
            ChangeCounter = CType(dtrCategory("ChangeCounter"), Integer)

        End If
        ' The reader is closed before the child lists are loaded, and dac is reused below for the
        ' state count query.
        dtrCategory.Close()

        ' Uses the CurrencySymbolID just read, so this must run after the row fields are copied.
        ' On a missing row the constructor's default of 1 is used.
        stcCurrentCategory.Calculations = List.Calculations(Constants.CalculationParentType.Category, ID, Me.CurrencySymbolID)
        stcCurrentCategory.Users = List.Users(Constants.UserParentType.Category, ID)
        stcCurrentCategory.RequiredFields = List.AttendeeRequiredFields(ID)
        ' With states on, the category's own states are loaded, and a count of service orders with
        ' a nonzero StateID decides StatesInUse. With states off, the template list for ID 0 is
        ' loaded instead.
        If stcCurrentCategory.UseStates Then
            ''Check if there are any SOs with a State other than 0
            stcCurrentCategory.States = TELLERA.Common.List.CategoryStates(ID, True, True, dtbStateColumns, False)
            ' ID is an Integer, so concatenating it into the SQL can only produce a number.
            dtrCategory = dac.ExecuteReader("SELECT COUNT(SO.ID) AS SOCount FROM dbo.tblServiceOrder AS SO WHERE SO.CategoryID = " & ID & " AND SO.StateID <> 0")
            If dtrCategory.Read Then
                ' Any count above zero sets StatesInUse. A count of zero leaves the flag at its
                ' previous value rather than clearing it.
                If dtrCategory("SOCount") <> 0 Then
                    stcCurrentCategory.StatesInUse = True
                End If
            End If
            dtrCategory.Close()
        Else
            stcCurrentCategory.States = TELLERA.Common.List.CategoryStates(0, True, True, dtbStateColumns, False)
        End If
        stcCurrentCategory.Buildings = TELLERA.Common.List.Buildings(ID)
        ' The filter is captured here so that the Buildings setter can restore exactly this view
        ' when AllBuildings is on.
        strFilterBuildings = stcCurrentCategory.Buildings.RowFilter

        dac.Dispose()
        dac = Nothing
        prmParameterCollection = Nothing
        dtrCategory = Nothing

    End Sub

    ''' <summary>
    ''' Returns True only after the main row and all child saves succeed. A failed validation skips
    ''' everything and returns the default False. A concurrent change throws.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intEditType As Integer
        Dim intSuccess As Integer
        Dim dtrCategory As DataTableReader

        ' Must exist before Validated and the Save helpers run, because they use this field. The
        ' Finally block disposes whichever instance the field holds at the end.
        dac = New DataAccessComponent

        Try
        Dim prmParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParameterCollection
            ' Shared flag set before any database call in this save, and not reset here.
            DataAccessComponent.PersistConnection = True

            ' Validated shows its own error list. When it returns False, control drops to Finally
            ' and the function returns False.
            If Validated() Then

                ' An ID of 0 marks a category that has never been saved, so the procedure is asked
                ' to insert rather than update.
                If ID = 0 Then
                    intEditType = Constants.EditType.Add
                Else
                    intEditType = Constants.EditType.Save
                End If

                ' Add The Main Record With An Edit Type
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@DefaultServeTypeID", SqlDbType.Int).Value = stcCurrentCategory.DefaultServeTypeID
                .Add("@ResourceCategoryTypeCode", SqlDbType.NVarChar).Value = stcCurrentCategory.ResourceCategoryTypeCode
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCategory.Description
                .Add("@PrintSequence", SqlDbType.Int).Value = stcCurrentCategory.PrintSequence
                .Add("@MaintainInventory", SqlDbType.Bit).Value = stcCurrentCategory.MaintainInventory
                .Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Active
                .Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentCategory.EmailAddress
                .Add("@EmailNotificationDays", SqlDbType.Int).Value = stcCurrentCategory.EmailNotificationDays
                .Add("@AllBuildings", SqlDbType.Bit).Value = stcCurrentCategory.AllBuildings
                .Add("@ProviderName", SqlDbType.NVarChar).Value = stcCurrentCategory.ProviderName
                .Add("@Address1", SqlDbType.NVarChar).Value = stcCurrentCategory.Address1
                .Add("@Address2", SqlDbType.NVarChar).Value = stcCurrentCategory.Address2
                .Add("@City", SqlDbType.NVarChar).Value = stcCurrentCategory.City
                .Add("@State", SqlDbType.NVarChar).Value = stcCurrentCategory.State
                .Add("@ZipCode", SqlDbType.NVarChar).Value = stcCurrentCategory.ZipCode
                .Add("@Country", SqlDbType.NVarChar).Value = stcCurrentCategory.Country
                .Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentCategory.Phone
                .Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentCategory.Fax
                .Add("@InternationalFormat", SqlDbType.Bit).Value = stcCurrentCategory.InternationalFormat
                .Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentCategory.DisplayOnWeb
                .Add("@ExpandGroupings", SqlDbType.Bit).Value = stcCurrentCategory.ExpandGroupings
                .Add("@UseCutOff", SqlDbType.Bit).Value = stcCurrentCategory.UseCutOff
                ' Nothing for a DateTime is its default value, 1 January 0001. In that case no
                ' @CutOffTime parameter is added at all.
                If stcCurrentCategory.CutOffTime = Nothing Then
                Else
                    .Add("@CutOffTime", SqlDbType.DateTime).Value = stcCurrentCategory.CutOffTime
                End If
                .Add("@CutOffDays", SqlDbType.Int).Value = stcCurrentCategory.CutOffDays
                .Add("@CutOffHours", SqlDbType.Int).Value = stcCurrentCategory.CutOffHours
                .Add("@QuickMode", SqlDbType.Bit).Value = stcCurrentCategory.QuickMode
                .Add("@QuickModeQuantityFlag", SqlDbType.Int).Value = stcCurrentCategory.QuickModeQuantityFlag
                .Add("@AllowServiceOnlyRequest", SqlDbType.Bit).Value = stcCurrentCategory.AllowServiceOnlyRequest
                .Add("@ExpressCheckout", SqlDbType.Bit).Value = stcCurrentCategory.ExpressCheckout
                .Add("@DefaultTimeInUseMethod", SqlDbType.Int).Value = stcCurrentCategory.DefaultTimeInUseMethod
                .Add("@AllowNotesEdit", SqlDbType.Bit).Value = stcCurrentCategory.AllowNotesEdit
                .Add("@DefaultQuantityType", SqlDbType.Int).Value = stcCurrentCategory.DefaultQuantityType
                .Add("@BillingReferenceRequired", SqlDbType.Bit).Value = stcCurrentCategory.BillingReferenceRequired
                .Add("@PONumberRequired", SqlDbType.Bit).Value = stcCurrentCategory.PONumberRequired
                .Add("@WebSequence", SqlDbType.Int).Value = stcCurrentCategory.WebSequence
                .Add("@UseProductionAreas", SqlDbType.Bit).Value = stcCurrentCategory.UseProductionAreas
                .Add("@ExternalService", SqlDbType.Bit).Value = stcCurrentCategory.ExternalService
                .Add("@ExternalProvider", SqlDbType.NVarChar).Value = stcCurrentCategory.ExternalProvider
                .Add("@DefaultStateID", SqlDbType.Int).Value = stcCurrentCategory.DefaultStateID
                .Add("@UseStates", SqlDbType.Bit).Value = stcCurrentCategory.UseStates
                .Add("@ExcludeFromServicesIndicator", SqlDbType.Bit).Value = Me.ExcludeFromServicesIndicator
                .Add("@TermsAndConditions", SqlDbType.NVarChar).Value = Me.TermsAndConditions
                .Add("@CurrencySymbolID", SqlDbType.Int).Value = Me.CurrencySymbolID
                .Add("@BEOColumn", SqlDbType.Int).Value = Me.BEOColumn
                .Add("@MinAmount", SqlDbType.Money).Value = Me.MinAmount
                .Add("@AllowWeekendAdd", SqlDbType.Bit).Value = Me.AllowWeekendAdd
                .Add("@Visitor", SqlDbType.Bit).Value = Me.Visitor
                ' Sent on every save so the procedure can compare it with the stored value. A
                ' mismatch comes back as Success = 0.
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

                dtrCategory = dac.ExecuteReader(StoredProcedure, prmParameterCollection)

                ' On insert the procedure returns the new key as NextCounter, and it becomes ID.
                ' The Boolean ID > 0 is stored in an Integer, so True becomes -1 and passes the
                ' nonzero check at 285.
                If intEditType = Constants.EditType.Add Then
                    If dtrCategory.Read Then
                        ID = CType(dtrCategory("NextCounter"), Integer)
                        dtrCategory.Close()
                        intSuccess = ID > 0
                    End If
                Else
                    ' On update the Success column is taken as an Integer. Zero means the row was
                    ' not updated.
                    If dtrCategory.Read Then
                        intSuccess = CType(dtrCategory("Success"), Integer)
                        dtrCategory.Close()
                    End If
                End If

                ' intSuccess also stays 0 when the reader returns no row, so an empty result is
                ' reported the same way as a concurrent edit.
                If intSuccess = 0 Then
                    Invalid = True
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
                End If

                ' The child saves run only after ID holds the real key. For a new category this
                ' order lets every child row point at the ID just returned.
                SaveChildren.Calculations(Me)
                SaveStates()
                ' When AllBuildings is set, individual building links are left untouched.
                If Not stcCurrentCategory.AllBuildings Then
                    SaveBuildings()
                End If
                ' Required attendee fields are saved only for categories whose type code resolves
                ' to AttendeeRegistration.
                If Functions.GetCategoryType(stcCurrentCategory.ResourceCategoryTypeCode) = Constants.CategoryType.AttendeeRegistration Then
                    SaveRequiredFields()
                End If

                Return True

            End If
        End With
        Finally
            ' Disposes the component even when an exception was thrown above, and clears the field
            ' so the next caller creates a new one.
            If dac IsNot Nothing Then
                dac.Dispose()
                dac = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Writes only the state rows flagged as Edited. It uses the dac field, so it must run while
    ''' Save's component is still open. Called with dac at Nothing, the call at 327 fails.
    ''' </summary>
    Public Sub SaveStates()
        Dim dvwStates As DataView
        Dim drwState As DataRowView
        Dim bolSaveNewDefault As Boolean
        Dim prmParameterCollection As SqlClient.SqlParameterCollection
        Dim bolAddToUpdate As Boolean
        Dim dtrState As DataTableReader

        ' A category without a loaded states view has nothing to save.
        If stcCurrentCategory.States Is Nothing Then
            Return
        End If

        dvwStates = stcCurrentCategory.States
        ' Changes the filter on the shared States view itself, so callers that read States
        ' afterwards see only edited rows.
        dvwStates.RowFilter = "Edited <> 0"

        prmParameterCollection = dac.ParameterCollection

        ' Outcome of each row, worked through: new and described means Add, new and blank is
        ' skipped, pre-existing and blank means Remove, pre-existing and described means Save with
        ' its new description and colour.
        For Each drwState In dvwStates
            ' One parameter collection is reused for every row, so it is cleared first to keep the
            ' previous row's parameters from being sent again.
            prmParameterCollection.Clear()
            bolAddToUpdate = True
            If drwState("PreExisting") = 0 Then
                ' A description counts as present only if it is neither null nor zero length, so
                ' new rows that were edited but left empty never reach the database.
                If Functions.Nz(drwState("Description"), Nothing) IsNot Nothing AndAlso (drwState("Description").ToString.Length <> 0) Then
                    prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                    prmParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = ID
                    prmParameterCollection.Add("@Description", SqlDbType.NVarChar).Value = drwState("Description")
                    ' A missing highlight colour is sent as 0.
                    prmParameterCollection.Add("@HighlightColor", SqlDbType.Int).Value = Functions.Nz(drwState("HighlightColor"), 0)
                    bolSaveNewDefault = True
                Else
                    ''do nothing - skip empty states that are not pre-existing
                    Continue For
                End If
            ElseIf drwState("PreExisting") <> 0 Then
                ' Clearing the description of a saved state is how the user deletes it.
                If Functions.Nz(drwState("Description"), Nothing) Is Nothing OrElse (drwState("Description").ToString.Length = 0) Then
                    prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Remove
                    prmParameterCollection.Add("@ID", SqlDbType.Int).Value = drwState("ID")
                Else
                    prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Save
                    prmParameterCollection.Add("@ID", SqlDbType.Int).Value = drwState("ID")
                    prmParameterCollection.Add("@Description", SqlDbType.NVarChar).Value = drwState("Description")
                    prmParameterCollection.Add("@HighlightColor", SqlDbType.Int).Value = Functions.Nz(drwState("HighlightColor"), 0)
                End If
            Else
                ' Reached only when PreExisting equals neither 0 nor a nonzero value, and the row
                ' is then not sent.
                bolAddToUpdate = False
            End If
            If bolAddToUpdate Then
                ' A new state whose row ID equals DefaultStateID is the chosen default. Its insert
                ' is read back so the real key can replace the row ID. For example, if
                ' DefaultStateID is 12 and the new row's ID is 12, the procedure returns
                ' NextCounter, say 45, which becomes DefaultStateID.
                If bolSaveNewDefault AndAlso stcCurrentCategory.DefaultStateID = drwState("ID") Then
                    bolSaveNewDefault = False
                    dtrState = dac.ExecuteReader("tellera_CFG_Category_Edit_States", prmParameterCollection)
                    If dtrState.Read Then
                        stcCurrentCategory.DefaultStateID = dtrState("NextCounter")
                        dtrState.Close()
                        ' Writes the new default straight to tblCategory, because the main row was
                        ' saved before the state existed and still holds the old value.
                        dac.Execute("UPDATE tblCategory SET DefaultStateID = " & stcCurrentCategory.DefaultStateID & " WHERE ID = " & ID)
                    End If
                ElseIf prmParameterCollection.Count Then
                    dac.Execute("tellera_CFG_Category_Edit_States", prmParameterCollection)
                End If
            End If
        Next

        ' Disposes the DataView object that stcCurrentCategory.States refers to. The field itself
        ' still points at it.
        dvwStates.Dispose()
        dvwStates = Nothing
        drwState = Nothing
        prmParameterCollection = Nothing
        dtrState = Nothing

    End Sub

    ''' <summary>
    ''' Adds or removes the category-to-building link for each building whose selection changed.
    ''' Save calls it only when AllBuildings is off, with dac already open.
    ''' </summary>
    Public Sub SaveBuildings()
        Dim prmParameterCollection As SqlClient.SqlParameterCollection
        Dim strSave As String

        prmParameterCollection = dac.ParameterCollection

        strSave = "tellera_CFG_Category_Edit_Buildings"

        ' Leaves only the rows whose Selected value differs from OriginalValue, so unchanged
        ' buildings produce no calls. The filter stays on the shared view afterwards.
        stcCurrentCategory.Buildings.RowFilter = "OriginalValue <> Selected"

        For Each drwBuilding As DataRowView In stcCurrentCategory.Buildings
            prmParameterCollection.Clear()
            ' Selected = 1 means a newly ticked building and gets an Add. Any other value means it
            ' was unticked and gets a Remove.
            If drwBuilding("Selected") = 1 Then
                prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prmParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = ID
                prmParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = drwBuilding("ID")
            Else
                prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Remove
                prmParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = ID
                prmParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = drwBuilding("ID")
            End If
            dac.Execute(strSave, prmParameterCollection)
        Next

        prmParameterCollection = Nothing

    End Sub

    ''' <summary>
    ''' Same change-only pattern as SaveBuildings, but for required attendee fields. Here the row's
    ''' ID column holds a field name, so it is sent as NVarChar.
    ''' </summary>
    Public Sub SaveRequiredFields()
        Dim prmParameterCollection As SqlClient.SqlParameterCollection
        Dim strSave As String

        prmParameterCollection = dac.ParameterCollection

        strSave = "tellera_CFG_Category_Edit_RequiredFields"

        ' Rows whose Selected equals OriginalValue are filtered out, so only toggled fields are
        ' written.
        stcCurrentCategory.RequiredFields.RowFilter = "OriginalValue <> Selected"

        For Each drwRequiredField As DataRowView In stcCurrentCategory.RequiredFields
            prmParameterCollection.Clear()
            If drwRequiredField("Selected") = 1 Then
                prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prmParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = ID
                prmParameterCollection.Add("@FieldName", SqlDbType.NVarChar).Value = drwRequiredField("ID")
            Else
                prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Remove
                prmParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = ID
                prmParameterCollection.Add("@FieldName", SqlDbType.NVarChar).Value = drwRequiredField("ID")
            End If
            dac.Execute(strSave, prmParameterCollection)
        Next

        prmParameterCollection = Nothing

    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms and the procedure reports affected rows. Existing
    ''' references or a refusal to confirm return the default False, and zero affected rows throw.
    ''' </summary>
    Public Overrides Function Delete(intCategoryID As Integer) As Boolean
        Dim prmParameterCollection As SqlClient.SqlParameterCollection

        dac = New DataAccessComponent

        prmParameterCollection = dac.ParameterCollection
        ' Marks the list as errors before the reference checks add to it, so ErrorsExist reflects
        ' them as blocking.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.Error

        Try
        DataAccessComponent.PersistConnection = True

        ' Each check adds an entry to ErrorList if rows in the named table still carry this
        ' CategoryID. Both checks run, so the user sees every blocking reason at once.
        Functions.CheckForRecords("tblServiceOrder", "CategoryID", intCategoryID, Name, "Service Order(s)", ErrorList, Nothing)
        Functions.CheckForRecords("tblResource", "CategoryID", intCategoryID, Name, "Resource(s)", ErrorList, Nothing)

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            ' Reached only when nothing references the category, and still requires the user's
            ' confirmation.
            If Messages.VerifyDelete(Name) Then

                With prmParameterCollection

                    .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Remove
                    .Add("@ID", SqlDbType.Int).Value = intCategoryID

                End With

                ' A return value of 0 from Execute is treated as nothing deleted and raised as an
                ' exception, which still passes through Finally.
                If dac.Execute(StoredProcedure, prmParameterCollection) = 0 Then
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                End If

                Return True

            End If
        End If
        Finally
            ' Runs on every exit path, including an early return or a throw, so the component is
            ' always released.
            If dac IsNot Nothing Then
                dac.Dispose()
                dac = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns True when no errors were collected. Otherwise it shows the list and returns the
    ''' default False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        Dim drwColumn As DataRow

        MyBase.Validated()

        ' Each row of the Columns schema picks one check by name, and its AllowDBNull and
        ' ColumnSize feed the string checks. So a string's required flag and maximum length follow
        ' the procedure's result columns rather than fixed values.
        For Each drwColumn In Columns.Rows()
            Select Case drwColumn("ColumnName").ToString
                Case "Description"
                    ValidateFieldString(stcCurrentCategory.Description, "Description", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                    ' Checks tblCategory for another row with the same Description, passing this
                    ' ID so the category doesn't collide with itself.
                    CheckForDuplicates("tblCategory", "Description", stcCurrentCategory.Description, "ID", ID, ErrorList)
                Case "PrintSequence"
                    ' Print sequence and email notification days must fall between 0 and 999999.
                    ValidateFieldNumber(stcCurrentCategory.PrintSequence, "Print Sequence", 0, 999999, ErrorList)
                Case "ResourceCategoryTypeCode"
                    ValidateFieldString(stcCurrentCategory.ResourceCategoryTypeCode, "Category Type", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "DefaultServeTypeID"
                    ValidateFieldComboBox(stcCurrentCategory.DefaultServeTypeID, "Default Service", ErrorList)
                Case "EmailAddress"
                    ValidateFieldString(stcCurrentCategory.EmailAddress, "Email Address", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "EmailNotificationDays"
                    ValidateFieldNumber(stcCurrentCategory.EmailNotificationDays, "Email Notification Days", 0, 999999, ErrorList)
                Case "ProviderName"
                    ValidateFieldString(stcCurrentCategory.ProviderName, "Provider Name", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "Address1"
                    ValidateFieldString(stcCurrentCategory.Address1, "Address Line 1", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "Address2"
                    ValidateFieldString(stcCurrentCategory.Address2, "Address Line 2", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "City"
                    ValidateFieldString(stcCurrentCategory.City, "City", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "State"
                    ValidateFieldString(stcCurrentCategory.State, "State", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "ZipCode"
                    ValidateFieldString(stcCurrentCategory.ZipCode, "Zip Code", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "Country"
                    ValidateFieldString(stcCurrentCategory.Country, "Country", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "Phone"
                    ValidateFieldString(stcCurrentCategory.Phone, "Phone", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "Fax"
                    ValidateFieldString(stcCurrentCategory.Fax, "Fax", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), ErrorList)
                Case "QuickModeQuantityFlag"
                    ValidateFieldComboBox(stcCurrentCategory.QuickModeQuantityFlag, "Quick Mode Default Quantity", ErrorList)
                Case "DefaultTimeInUseMethod"
                    ValidateFieldComboBox(stcCurrentCategory.DefaultTimeInUseMethod, "Default Time In Use", ErrorList)
                Case "CutOffTime"
                    ' The cutoff time is checked, and required, only when UseCutOff is on.
                    If stcCurrentCategory.UseCutOff Then
                        ValidateFieldTime(stcCurrentCategory.CutOffTime.ToString, "Cutoff Time", True, ErrorList)
                    End If
                Case "DefaultQuantityType"
                    ValidateFieldComboBox(stcCurrentCategory.DefaultQuantityType, "Default Quantity", ErrorList)
                Case "ExternalProvider"
                    ' Relies on Load mapping a null provider to String.Empty. A value of Nothing
                    ' set through the property still equals String.Empty in VB's string
                    ' comparison.
                    If stcCurrentCategory.ExternalService AndAlso stcCurrentCategory.ExternalProvider = String.Empty Then
                        ErrorList.Add("External Provider is required.")
                    End If
                Case "CurrencySymbolID"
                    ValidateFieldComboBox(Me.CurrencySymbolID, "Currency", ErrorList)
                Case "DefaultStateID"
                    ValidateFieldComboBox(Me.DefaultStateID, "Default State", ErrorList)
            End Select
            ' Called for every schema column, not only those with errors.
            SetSelectedField(CType(drwColumn("ColumnName"), String))
        Next

        ' A limit of 9999 or more is treated as unlimited, and the count query is skipped.
        If Variables.TELLERASettings.CategoryByCategoryTypeLimit < 9999 Then
            Dim intCategoryCount As Integer
            ' Replaces the shared dac field. When called from Save, the remaining database calls
            ' in Save use this instance, which Save's Finally disposes.
            dac = New DataAccessComponent
            Dim dtrCategory As DataTableReader
            ' Counts other categories of the same type, leaving out this ID and any ID of 0 or
            ' less. Single quotes in the type code are doubled so it stays a valid SQL literal.
            dtrCategory = dac.ExecuteReader("SELECT COUNT(ID) AS CategoryCount FROM dbo.tblCategory WHERE ID > 0 AND ID <> " & Me.ID() & " AND ResourceCategoryTypeCode = '" & Replace(Me.ResourceCategoryTypeCode, "'", "''") & "'")
            If dtrCategory.Read Then
                intCategoryCount = dtrCategory("CategoryCount")
            End If
            dtrCategory.Close()
            dtrCategory = Nothing
            ' Adds 1 for the category being saved. With a limit of 3 and two others of the type, 2
            ' + 1 = 3 passes. With three others, 4 > 3 adds the error.
            If intCategoryCount + 1 > Variables.TELLERASettings.CategoryByCategoryTypeLimit Then
                Dim dvwCategoryTypes As DataView
                Dim strCategoryType As String = String.Empty
                Dim intTotalIDs As Integer

                dvwCategoryTypes = LocalList.CategoryTypes
                dvwCategoryTypes.RowFilter = "ID = " & Functions.GetCategoryType(Me.ResourceCategoryTypeCode())
                intTotalIDs = dvwCategoryTypes.Count()
                ' The type's description is shown only when exactly one category type row matches.
                ' Otherwise the message leaves it blank.
                If intTotalIDs = 1 Then
                    strCategoryType = dvwCategoryTypes(0)("Description")
                End If
                ErrorList.Add("Category By Type limit exceeded. You are licensed to use only " & Variables.TELLERASettings.CategoryByCategoryTypeLimit & " " & strCategoryType & " Category Type(s).")
            End If
        End If

        If stcCurrentCategory.UseStates Then
            ' Counts states that have a non-blank description and are either edited or already
            ' saved. The filter stays on the shared States view, and SaveStates later replaces it
            ' with its own.
            stcCurrentCategory.States.RowFilter = "LEN(TRIM(Description)) > 0 AND (Edited <> 0 OR PreExisting <> 0)"
            If stcCurrentCategory.States.Count = 0 Then
                ErrorList.Add("States are required.")
                SetSelectedField("States")
            End If
        End If

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If

    End Function

#End Region

#Region " Properties "
    ''' <summary>
    ''' From here down most properties just read or write the matching field of stcCurrentCategory,
    ''' with no checks of their own. Validated and Save do all checking.
    ''' </summary>
    Public Property DefaultServeTypeID() As Integer
        Get
            Return stcCurrentCategory.DefaultServeTypeID
        End Get
        Set(Value As Integer)
            stcCurrentCategory.DefaultServeTypeID = Value
        End Set
    End Property
    Public Property ResourceCategoryTypeCode() As String
        Get
            Return stcCurrentCategory.ResourceCategoryTypeCode
        End Get
        Set(Value As String)
            stcCurrentCategory.ResourceCategoryTypeCode = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return stcCurrentCategory.Description
        End Get
        Set(Value As String)
            stcCurrentCategory.Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Held as Double, but Save sends it as an Int parameter and Validated bounds it to 0 through
    ''' 999999.
    ''' </summary>
    Public Property PrintSequence() As Double
        Get
            Return stcCurrentCategory.PrintSequence
        End Get
        Set(Value As Double)
            stcCurrentCategory.PrintSequence = Value
        End Set
    End Property
    Public Property MaintainInventory() As Boolean
        Get
            Return stcCurrentCategory.MaintainInventory
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.MaintainInventory = Value
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            Return stcCurrentCategory.EmailAddress
        End Get
        Set(Value As String)
            stcCurrentCategory.EmailAddress = Value
        End Set
    End Property
    Public Property EmailNotificationDays() As Integer
        Get
            Return stcCurrentCategory.EmailNotificationDays
        End Get
        Set(Value As Integer)
            stcCurrentCategory.EmailNotificationDays = Value
        End Set
    End Property
    ''' <summary>
    ''' Decides in Save whether SaveBuildings runs. The Buildings setter also reads it to decide
    ''' whether to select every building.
    ''' </summary>
    Public Property AllBuildings() As Boolean
        Get
            Return stcCurrentCategory.AllBuildings
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.AllBuildings = Value
        End Set
    End Property
    Public Property ProviderName() As String
        Get
            Return stcCurrentCategory.ProviderName
        End Get
        Set(Value As String)
            stcCurrentCategory.ProviderName = Value
        End Set
    End Property
    Public Property Address1() As String
        Get
            Return stcCurrentCategory.Address1
        End Get
        Set(Value As String)
            stcCurrentCategory.Address1 = Value
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return stcCurrentCategory.Address2
        End Get
        Set(Value As String)
            stcCurrentCategory.Address2 = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return stcCurrentCategory.City
        End Get
        Set(Value As String)
            stcCurrentCategory.City = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return stcCurrentCategory.State
        End Get
        Set(Value As String)
            stcCurrentCategory.State = Value
        End Set
    End Property
    Public Property ZipCode() As String
        Get
            Return stcCurrentCategory.ZipCode
        End Get
        Set(Value As String)
            stcCurrentCategory.ZipCode = Value
        End Set
    End Property
    Public Property Country() As String
        Get
            Return stcCurrentCategory.Country
        End Get
        Set(Value As String)
            stcCurrentCategory.Country = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return stcCurrentCategory.Phone
        End Get
        Set(Value As String)
            stcCurrentCategory.Phone = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return stcCurrentCategory.Fax
        End Get
        Set(Value As String)
            stcCurrentCategory.Fax = Value
        End Set
    End Property
    Public Property InternationalFormat() As Boolean
        Get
            Return stcCurrentCategory.InternationalFormat
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.InternationalFormat = Value
        End Set
    End Property
    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentCategory.DisplayOnWeb
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.DisplayOnWeb = Value
        End Set
    End Property
    Public Property ExpandGroupings() As Boolean
        Get
            Return stcCurrentCategory.ExpandGroupings
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.ExpandGroupings = Value
        End Set
    End Property
    Public Property UseCutOff() As Boolean
        Get
            Return stcCurrentCategory.UseCutOff
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.UseCutOff = Value
        End Set
    End Property
    Public Property CutOffTime() As DateTime
        Get
            Return stcCurrentCategory.CutOffTime
        End Get
        Set(Value As DateTime)
            stcCurrentCategory.CutOffTime = Value
        End Set
    End Property
    Public Property CutOffDays() As Integer
        Get
            Return stcCurrentCategory.CutOffDays
        End Get
        Set(Value As Integer)
            stcCurrentCategory.CutOffDays = Value
        End Set
    End Property
    Public Property CutOffHours() As Integer
        Get
            Return stcCurrentCategory.CutOffHours
        End Get
        Set(Value As Integer)
            stcCurrentCategory.CutOffHours = Value
        End Set
    End Property
    ''' <summary>
    ''' Loaded from the row, and writable here, but not sent by Save.
    ''' </summary>
    Public Property ServiceOrdersExist() As Boolean
        Get
            Return stcCurrentCategory.ServiceOrdersExist
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.ServiceOrdersExist = Value
        End Set
    End Property
    Public Property QuickMode() As Boolean
        Get
            Return stcCurrentCategory.QuickMode
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.QuickMode = Value
        End Set
    End Property
    Public Property QuickModeQuantityFlag() As Constants.QuickModeQuantityFlag
        Get
            Return stcCurrentCategory.QuickModeQuantityFlag
        End Get
        Set(Value As Constants.QuickModeQuantityFlag)
            stcCurrentCategory.QuickModeQuantityFlag = Value
        End Set
    End Property
    Public Property AllowServiceOnlyRequest() As Boolean
        Get
            Return stcCurrentCategory.AllowServiceOnlyRequest
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.AllowServiceOnlyRequest = Value
        End Set
    End Property
    Public Property ExpressCheckout() As Boolean
        Get
            Return stcCurrentCategory.ExpressCheckout
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.ExpressCheckout = Value
        End Set
    End Property
    Public Property DefaultTimeInUseMethod() As Constants.ResourceBlock
        Get
            Return stcCurrentCategory.DefaultTimeInUseMethod
        End Get
        Set(Value As Constants.ResourceBlock)
            stcCurrentCategory.DefaultTimeInUseMethod = Value
        End Set
    End Property
    Public Property AllowNotesEdit() As Boolean
        Get
            Return stcCurrentCategory.AllowNotesEdit
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.AllowNotesEdit = Value
        End Set
    End Property
    Public Property DefaultQuantityType() As Constants.DefaultQuantityType
        Get
            Return stcCurrentCategory.DefaultQuantityType
        End Get
        Set(Value As Constants.DefaultQuantityType)
            stcCurrentCategory.DefaultQuantityType = Value
        End Set
    End Property
    Public Property BillingReferenceRequired() As Boolean
        Get
            Return stcCurrentCategory.BillingReferenceRequired
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.BillingReferenceRequired = Value
        End Set
    End Property
    Public Property PONumberRequired() As Boolean
        Get
            Return stcCurrentCategory.PONumberRequired
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.PONumberRequired = Value
        End Set
    End Property
    Public Property WebSequence() As Integer
        Get
            Return stcCurrentCategory.WebSequence
        End Get
        Set(Value As Integer)
            stcCurrentCategory.WebSequence = Value
        End Set
    End Property
    Public Property UseProductionAreas() As Boolean
        Get
            Return stcCurrentCategory.UseProductionAreas
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.UseProductionAreas = Value
        End Set
    End Property
    Public Property ExternalService() As Boolean
        Get
            Return stcCurrentCategory.ExternalService
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.ExternalService = Value
        End Set
    End Property
    Public Property ExternalProvider() As String
        Get
            Return stcCurrentCategory.ExternalProvider
        End Get
        Set(Value As String)
            stcCurrentCategory.ExternalProvider = Value
        End Set
    End Property
    ''' <summary>
    ''' A new state's row ID can be stored here. SaveStates then replaces it with the key that the
    ''' database returns.
    ''' </summary>
    Public Property DefaultStateID() As Integer
        Get
            Return stcCurrentCategory.DefaultStateID
        End Get
        Set(Value As Integer)
            stcCurrentCategory.DefaultStateID = Value
        End Set
    End Property
    ''' <summary>
    ''' Decides in Load which states list is fetched and in Validated whether states are required.
    ''' </summary>
    Public Property UseStates() As Boolean
        Get
            Return stcCurrentCategory.UseStates
        End Get
        Set(Value As Boolean)
            stcCurrentCategory.UseStates = Value
        End Set
    End Property
    ''' <summary>
    ''' Auto-property outside the structure, read in Load and sent in Save like the other
    ''' auto-properties at the end of the class.
    ''' </summary>
    Public Property ExcludeFromServicesIndicator() As Boolean

    ''' <summary>
    ''' Read-only, and set only by Load's service order count.
    ''' </summary>
    Public ReadOnly Property StatesInUse() As Boolean
        Get
            Return stcCurrentCategory.StatesInUse
        End Get
    End Property
    ''' <summary>
    ''' Read-only and filled from the row in Load.
    ''' </summary>
    Public ReadOnly Property ProductionAreasExist() As Boolean
        Get
            Return stcCurrentCategory.ProductionAreasExist
        End Get
    End Property
    Public Property Calculations() As DataView
        Get
            Return stcCurrentCategory.Calculations
        End Get
        Set(value As DataView)
            stcCurrentCategory.Calculations = value
        End Set
    End Property
    ''' <summary>
    ''' The view that SaveBuildings filters and walks when AllBuildings is off.
    ''' </summary>
    Public Property Buildings() As DataView
        Get
            Return stcCurrentCategory.Buildings
        End Get
        Set(value As DataView)
            ' With AllBuildings on, the incoming view gets the filter captured at Load, and every
            ' visible row is set to Selected = 1. Then AcceptChanges commits those edits on the
            ' underlying table.
            If stcCurrentCategory.AllBuildings Then
                value.RowFilter = strFilterBuildings
                For Each drvBuildings As DataRowView In value
                    With drvBuildings
                        .BeginEdit()
                        .Item("Selected") = 1
                    End With
                Next
                value.Table.AcceptChanges()
            End If
            ' The view is stored in either case, after any changes above.
            stcCurrentCategory.Buildings = value
        End Set
    End Property
    Public Property Users() As DataView
        Get
            Return stcCurrentCategory.Users
        End Get
        Set(value As DataView)
            stcCurrentCategory.Users = value
        End Set
    End Property
    Public Property RequiredFields() As DataView
        Get
            Return stcCurrentCategory.RequiredFields
        End Get
        Set(value As DataView)
            stcCurrentCategory.RequiredFields = value
        End Set
    End Property
    ''' <summary>
    ''' The view SaveStates filters and walks. Validated also counts its rows when UseStates is on.
    ''' </summary>
    Public Property States() As DataView
        Get
            Return stcCurrentCategory.States
        End Get
        Set(value As DataView)
            stcCurrentCategory.States = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the dtbStateColumns field as it stands after the states list calls.
    ''' </summary>
    Public ReadOnly Property StateColumnDefinition() As DataTable
        Get
            Return dtbStateColumns
        End Get
    End Property
    ''' <summary>
    ''' These auto-properties are filled in Load without CType and sent as Save parameters. The
    ''' constructor gives CurrencySymbolID and BEOColumn a default of 1 and AllowWeekendAdd a
    ''' default of True.
    ''' </summary>
    Public Property TermsAndConditions() As String
    Public Property CurrencySymbolID() As Integer
    Public Property BEOColumn() As Integer
    Public Property MinAmount() As Double
    Public Property AllowWeekendAdd() As Boolean
    Public Property Visitor() As Boolean
#End Region

End Class
