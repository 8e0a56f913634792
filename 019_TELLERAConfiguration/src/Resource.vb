' Holds one bookable resource in memory, reads it from the database, validates it and writes it
' back through one edit procedure, choosing the action with an EditType value, then saves its
' child lists. Load fills the private structure, the extra fields and the schema in Columns from
' one reader row, then reloads the five child DataViews and the package list. The category
' constructor does the same for a new record and preselects calculations from the category. Save
' calls Validated, which walks the Columns schema, then adds or updates the main row, and only
' after that writes calculations, images, rooms, pricing, production items and package items.
' Those child saves share the dac field, which SavePackageItems replaces partway through.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Business object for a bookable resource. The main record goes through tellera_CFG_Resource_Edit
''' with an EditType, and the child DataViews are saved after it.
''' </summary>
Public Class Resource
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    'Private variables which can be got or set with the assocaited properties here
    Private Structure data
        ''' <summary>
        ''' Validated checks Description for length and for duplicates within the same CategoryID.
        ''' </summary>
        Dim Description As String
        Dim CategoryID As Integer
        ''' <summary>
        ''' The two category flags are filled only by Load and are not among the parameters Save
        ''' sends.
        ''' </summary>
        Dim CategoryMaintainInventory As Boolean
        Dim CategoryUseProductionAreas As Boolean
        ''' <summary>
        ''' Validated keeps this between 0 and 999999, and it must be at least MinQuantity when
        ''' MaintainInventory is on.
        ''' </summary>
        Dim QuantityAvailable As Double
        Dim AllowOverbook As Boolean
        Dim MaintainInventory As Boolean
        Dim OverrideDescription As Boolean
        Dim AccountID As Integer
        Dim Notes As String
        Dim GroupingID As Integer
        Dim AvailableOnWeb As Boolean
        Dim ExpressCheckout As Boolean
        Dim Alert As String
        Dim WebSequence As Integer
        ''' <summary>
        ''' InUse and ResourceCategoryTypeCode are read-only outside the class. Load sets both, the
        ''' category constructor sets the type code, and Save sends neither.
        ''' </summary>
        Dim InUse As Boolean
        Dim ProductionItem As Boolean
        Dim ResourceCategoryTypeCode As String
        ''' <summary>
        ''' Load and the category constructor reload all five child views together. Save writes each
        ''' one through its own path, and a nonzero CopyResourceID first marks their rows as new.
        ''' </summary>
        Dim Calculations As DataView
        Dim Pricing As DataView
        Dim Images As DataView
        Dim ProductionItems As DataView
        Dim ExcludedRooms As DataView
    End Structure
    ''' <summary>
    ''' This single structure value backs most of the properties. A new object therefore starts with
    ''' zero, False and Nothing in every field until Load or the category constructor fills it.
    ''' </summary>
    Private stcResource As data

    'Variables to hold lower level structural objects
    Private dac As DataAccessComponent
    ''' <summary>
    ''' Passed to List.Images by Load and the category constructor. Validated reads it as a table of
    ''' column definitions with ColumnName, AllowDBNull and ColumnSize for the image Description
    ''' check.
    ''' </summary>
    Private dtbImageColumns As DataTable

    Private intProductionItem As Integer

    Private _ResourceAlertDisplayOnWeb As Boolean
    Private _Serves As Single
    Private _MinQuantity As Single
    Private _ExternalReference As String
    Private _CopyResourceID As Integer

    ''' <summary>
    ''' When the saved record is inactive, this decides whether Save offers to remove feature
    ''' references.
    ''' </summary>
    Private _TiedToFeature As Boolean
    ''' <summary>
    ''' When True, Save skips SavePricing entirely.
    ''' </summary>
    Private _Internal As Boolean
    ''' <summary>
    ''' The category constructor takes this from the Category and Load takes it from the row. In
    ''' both cases it is passed to List.Calculations.
    ''' </summary>
    Private _CurrencySymbolID As Integer

    'Gets and Sets to the Data Structure variables
    Public Property Description() As String
        Get
            Return stcResource.Description
        End Get
        Set(Value As String)
            stcResource.Description = Value
        End Set
    End Property
    Public Property CategoryID() As Integer
        Get
            Return stcResource.CategoryID
        End Get
        Set(Value As Integer)
            stcResource.CategoryID = Value
        End Set
    End Property
    Public Property CategoryMaintainInventory() As Boolean
        Get
            Return stcResource.CategoryMaintainInventory
        End Get
        Set(Value As Boolean)
            stcResource.CategoryMaintainInventory = value
        End Set
    End Property
    Public Property CategoryUseProductionAreas() As Boolean
        Get
            Return stcResource.CategoryUseProductionAreas
        End Get
        Set(Value As Boolean)
            stcResource.CategoryUseProductionAreas = value
        End Set
    End Property
    Public Property QuantityAvailable() As Double
        Get
            Return stcResource.QuantityAvailable
        End Get
        Set(Value As Double)
            stcResource.QuantityAvailable = value
        End Set
    End Property
    Public Property AllowOverbook() As Boolean
        Get
            Return stcResource.AllowOverbook
        End Get
        Set(Value As Boolean)
            stcResource.AllowOverbook = value
        End Set
    End Property
    Public Property MaintainInventory() As Boolean
        Get
            Return stcResource.MaintainInventory
        End Get
        Set(Value As Boolean)
            stcResource.MaintainInventory = value
        End Set
    End Property
    Public Property OverrideDescription() As Boolean
        Get
            Return stcResource.OverrideDescription
        End Get
        Set(Value As Boolean)
            stcResource.OverrideDescription = value
        End Set
    End Property
    Public Property AccountID() As Integer
        Get
            Return stcResource.AccountID
        End Get
        Set(Value As Integer)
            stcResource.AccountID = value
        End Set
    End Property
    Public Property Notes As String
        Get
            Return stcResource.Notes
        End Get
        Set(ByVal value As String)
            stcResource.Notes = value
        End Set
    End Property
    Public Property GroupingID() As Integer
        Get
            Return stcResource.GroupingID
        End Get
        Set(ByVal value As Integer)
            stcResource.GroupingID = value
        End Set
    End Property
    Public Property AvailableOnWeb() As Boolean
        Get
            Return stcResource.AvailableOnWeb
        End Get
        Set(Value As Boolean)
            stcResource.AvailableOnWeb = Value
        End Set
    End Property
    Public Property ExpressCheckout() As Boolean
        Get
            Return stcResource.ExpressCheckout
        End Get
        Set(Value As Boolean)
            stcResource.ExpressCheckout = Value
        End Set
    End Property
    Public Property Alert() As String
        Get
            Return stcResource.Alert
        End Get
        Set(ByVal value As String)
            stcResource.Alert = value
        End Set
    End Property
    Public Property ResourceAlertDisplayOnWeb() As Boolean
        Get
            Return _ResourceAlertDisplayOnWeb
        End Get
        Set(Value As Boolean)
            _ResourceAlertDisplayOnWeb = Value
        End Set
    End Property
    Public Property WebSequence() As Integer
        Get
            Return stcResource.WebSequence
        End Get
        Set(ByVal value As Integer)
            stcResource.WebSequence = value
        End Set
    End Property
    Public Property ProductionItem() As Boolean
        Get
            Return stcResource.ProductionItem
        End Get
        Set(ByVal value As Boolean)
            stcResource.ProductionItem = value
        End Set
    End Property
    Public Property Serves() As Single
        Get
            Return _Serves
        End Get
        Set(ByVal value As Single)
            _Serves = value
        End Set
    End Property
    Public Property MinQuantity() As Single
        Get
            Return _MinQuantity
        End Get
        Set(ByVal value As Single)
            _MinQuantity = value
        End Set
    End Property
    Public Property ExternalReference() As String
        Get
            Return _ExternalReference
        End Get
        Set(ByVal value As String)
            _ExternalReference = value
        End Set
    End Property
    Public ReadOnly Property InUse() As Boolean
        Get
            Return stcResource.InUse
        End Get
    End Property
    Public ReadOnly Property ResourceCategoryTypeCode() As String
        Get
            Return stcResource.ResourceCategoryTypeCode
        End Get
    End Property
    Public Property Calculations() As DataView
        Get
            Return stcResource.Calculations
        End Get
        Set(ByVal value As DataView)
            stcResource.Calculations = value
        End Set
    End Property
    Public Property Pricing() As DataView
        Get
            Return stcResource.Pricing
        End Get
        Set(ByVal value As DataView)
            stcResource.Pricing = value
        End Set
    End Property
    Public Property Images() As DataView
        Get
            Return stcResource.Images
        End Get
        Set(ByVal value As DataView)
            stcResource.Images = value
        End Set
    End Property
    Public Property ProductionItems() As DataView
        Get
            Return stcResource.ProductionItems
        End Get
        Set(ByVal value As DataView)
            stcResource.ProductionItems = value
        End Set
    End Property
    Public Property ExcludedRooms() As DataView
        Get
            Return stcResource.ExcludedRooms
        End Get
        Set(ByVal value As DataView)
            stcResource.ExcludedRooms = value
        End Set
    End Property
    Public ReadOnly Property ImageColumnDefinition() As DataTable
        Get
            Return dtbImageColumns
        End Get
    End Property
    Public WriteOnly Property ProductionItemID() As Integer
        Set(ByVal value As Integer)
            intProductionItem = value
        End Set
    End Property
    Public Property CopyResourceID() As Integer
        Get
            Return _CopyResourceID
        End Get
        Set(Value As Integer)
            _CopyResourceID = Value
        End Set
    End Property
    Public Property TiedToFeature() As Boolean
        Get
            Return _TiedToFeature
        End Get
        Set(ByVal value As Boolean)
            _TiedToFeature = value
        End Set
    End Property
    Public Property Internal() As Boolean
        Get
            Return _Internal
        End Get
        Set(ByVal value As Boolean)
            _Internal = value
        End Set
    End Property
    Public Property CurrencySymbolID() As Integer
        Get
            Return _CurrencySymbolID
        End Get
        Set(ByVal value As Integer)
            _CurrencySymbolID = value
        End Set
    End Property

    ''' <summary>
    ''' PackageResources fills this list and GetResourcesXML serializes it. SavePackageItems sends
    ''' it only when Package is True.
    ''' </summary>
    Public Property PackageItems As DataView

    ''' <summary>
    ''' RoomID and RatePlanID are only passed to the package load procedure. The category
    ''' constructor runs PackageResources before a caller can set them, so it always passes 0 for
    ''' both.
    ''' </summary>
    Public Property RoomID As Integer
    Public Property RatePlanID As Integer
    Public Property Package As Boolean
    Public Property Packaged As Boolean
    Public Property WebHideSpecialInstructions As Boolean
    Public Property UsePackageItemPrice As Boolean
    Public Property Category As String

    ''' <summary>
    ''' The five mailbox fields are read, saved and license-checked only when
    ''' DataAccessComponent.PatchNumber is at least 201705160. Below that value they keep whatever
    ''' the caller assigned and never reach the database.
    ''' </summary>
    Public Property ExchangeEquipmentMailbox1 As String
    Public Property ExchangeEquipmentMailbox2 As String
    Public Property ExchangeEquipmentMailbox3 As String
    Public Property ExchangeEquipmentMailbox4 As String
    Public Property ExchangeEquipmentMailbox5 As String

    ''' <summary>
    ''' Binds an empty record to the edit procedure. The child views and Columns stay unset until
    ''' Load runs, so Load must come before Validated or Save.
    ''' </summary>
    Public Sub New()
        MyBase.New("Resource", "tellera_CFG_Resource_Edit")
    End Sub
    ''' <summary>
    ''' Prepares a new, unsaved resource for the given category. It loads the category to get its
    ''' currency, turns on Active and AvailableOnWeb, and loads each child view for a record that
    ''' does not exist yet.
    ''' </summary>
    Public Sub New(ByVal intCategoryID As Integer, ByVal strResourceCategoryGroupType As String)

        MyBase.New("Resource", "tellera_CFG_Resource_Edit")

        Dim cat As New Category

        'Set the  category and its status and currency
        cat.Load(intCategoryID)
        MyBase.Active = True
        stcResource.AvailableOnWeb = True
        stcResource.CategoryID = intCategoryID
        Me.CurrencySymbolID = cat.CurrencySymbolID
        ' Loads this resource's calculations for ID 0 in the category's currency. The block below
        ' then marks some of them as selected.
        stcResource.Calculations = List.Calculations(CalculationParentType.Resource, 0, Me.CurrencySymbolID)
        stcResource.Pricing = List.ResourcePricing(0, intCategoryID)
        stcResource.Images = List.Images(0, ParentType.Resource, True, dtbImageColumns)
        stcResource.ProductionItems = List.ResourceProductionItems(intCategoryID, 0)
        stcResource.ExcludedRooms = List.Rooms(RoomParentType.RoomTypeXResourceCategory, MyBase.ID, 0, TELLERAUser.ID)
        stcResource.ResourceCategoryTypeCode = strResourceCategoryGroupType

        'Setting resource default calculations
        Dim dvwParents As DataView
        Dim drvItem As DataRowView
        Dim strFilter As String = String.Empty
        ' The default calculations are the category's calculations that are both selected and
        ' active.
        dvwParents = List.Calculations(CalculationParentType.ResourceCategory, intCategoryID, Me.CurrencySymbolID)
        dvwParents.RowFilter = "Selected <> 0 AND Active <> 0"
        If dvwParents.Count > 0 Then
            For Each drvItem In dvwParents
                ' Example: category rows with IDs 3 and 7 build "3,7," here. The trailing comma is
                ' removed below, and the filter becomes ID In (3,7).
                strFilter &= drvItem("ID") & ","
            Next
            ' This runs only inside Count > 0, so there is always at least one ID and one trailing
            ' comma to remove.
            strFilter = strFilter.Remove(strFilter.Length - 1, 1)
            ' Narrows the resource's own calculations to the matching IDs, so the loop below marks
            ' only those as selected.
            stcResource.Calculations.RowFilter = "ID In (" & strFilter & ")"
            For Each drvItem In stcResource.Calculations
                drvItem("Selected") = 1
            Next
            ' Clearing the filter gives the caller the full list back. Left in place, it would
            ' hide every calculation that was not preselected.
            stcResource.Calculations.RowFilter = String.Empty
        End If
        dvwParents.Dispose()
        dvwParents = Nothing

        'Get Package Result.
        Me.PackageItems = PackageResources()

    End Sub

    'Loads the object with the given ID
    Public Overrides Sub Load(ByVal intResourceID As Integer)

        'Initialize the Data Access Component
        dac = New DataAccessComponent

        'Declare and load the parameters collection
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmParameters.Add("@ID", SqlDbType.Int).Value = intResourceID
        ' The same procedure and parameters also supply the schema stored in Columns, which
        ' Validated walks to find the fields and their size and null limits.
        Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParameters)

        'Get the result columns and read in the values
        Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)
        ' If no row comes back, the fields keep their previous values, but the child lists below
        ' are still reloaded.
        If dtrReader.Read = True Then

            'Load each field value into the strcResource struct
            MyBase.ID = CInt(dtrReader("ID"))
            stcResource.Description = CStr(dtrReader("Description"))
            stcResource.CategoryID = CInt(dtrReader("CategoryID"))
            stcResource.CategoryMaintainInventory = CBool(dtrReader("CategoryMaintainInventory"))
            stcResource.CategoryUseProductionAreas = CBool(dtrReader("CategoryUseProductionAreas"))
            stcResource.QuantityAvailable = CDbl(dtrReader("QuantityAvailable"))
            stcResource.AllowOverbook = CBool(dtrReader("AllowOverbook"))
            stcResource.MaintainInventory = CBool(dtrReader("MaintainInventory"))
            ' The column is named OverrideDesc, and Save sends it back under the same short name.
            stcResource.OverrideDescription = CBool(dtrReader("OverrideDesc"))
            stcResource.AccountID = CInt(dtrReader("AccountID"))
            ' Notes uses Nothing as the Nz fallback, while Alert and ExternalReference fall back
            ' to an empty string.
            stcResource.Notes = Nz(dtrReader("Notes"), Nothing)
            stcResource.GroupingID = CInt(dtrReader("GroupingID"))
            MyBase.DateAdded = CStr(dtrReader("DateAdded"))
            MyBase.AddedBy = CStr(dtrReader("AddedBy"))
            MyBase.DateChanged = CStr(dtrReader("DateChanged"))
            MyBase.ChangedBy = CStr(dtrReader("ChangedBy"))
            MyBase.Active = CBool(dtrReader("Active"))
            stcResource.AvailableOnWeb = CBool(dtrReader("AvailableOnWeb"))
            stcResource.ExpressCheckout = CBool(dtrReader("ExpressCheckout"))
            stcResource.Alert = Nz(dtrReader("Alert"), "")
            ResourceAlertDisplayOnWeb = CBool(dtrReader("ResourceAlertDisplayOnWeb"))
            stcResource.WebSequence = CInt(dtrReader("WebSequence"))
            stcResource.InUse = CBool(dtrReader("InUse"))
            stcResource.ProductionItem = CBool(dtrReader("ProductionItem"))
            stcResource.ResourceCategoryTypeCode = CStr(dtrReader("ResourceCategoryTypeCode"))
            MyBase.ChangeCounter = CInt(dtrReader("ChangeCounter"))
            Serves = CSng(dtrReader("Serves"))
            MinQuantity = CSng(dtrReader("MinQuantity"))
            ExternalReference = Nz(dtrReader("ExternalReference"), "")
            TiedToFeature = CBool(dtrReader("TiedToFeature"))
            Internal = CBool(dtrReader("Internal"))
            CurrencySymbolID = CInt(dtrReader("CurrencySymbolID"))
            Package = CBool(dtrReader("Package"))
            Packaged = CBool(dtrReader("Packaged"))
            WebHideSpecialInstructions = CBool(dtrReader("WebHideSpecialInstructions"))
            UsePackageItemPrice = CBool(dtrReader("UsePackageItemPrice"))

            ' Assigned with no explicit conversion, so it depends on VB converting the reader
            ' value to String implicitly.
            Category = dtrReader("Category")

            ' Save and Validated use the same patch test, so the mailbox columns are read, written
            ' and checked together or not at all.
            If DataAccessComponent.PatchNumber >= 201705160 Then
                ExchangeEquipmentMailbox1 = Nz(dtrReader("ExchangeEquipmentMailbox1"), "")
                ExchangeEquipmentMailbox2 = Nz(dtrReader("ExchangeEquipmentMailbox2"), "")
                ExchangeEquipmentMailbox3 = Nz(dtrReader("ExchangeEquipmentMailbox3"), "")
                ExchangeEquipmentMailbox4 = Nz(dtrReader("ExchangeEquipmentMailbox4"), "")
                ExchangeEquipmentMailbox5 = Nz(dtrReader("ExchangeEquipmentMailbox5"), "")
            End If

        End If

        'Close the datareader
        dtrReader.Close()

        'Load the child collections
        stcResource.Calculations = List.Calculations(CalculationParentType.Resource, intResourceID, Me.CurrencySymbolID)
        ' Calculations are keyed by the requested intResourceID, while these lists use MyBase.ID.
        ' The two are equal only when a row was read.
        stcResource.Pricing = List.ResourcePricing(MyBase.ID, stcResource.CategoryID)
        stcResource.Images = List.Images(MyBase.ID, ParentType.Resource, True, dtbImageColumns)
        stcResource.ProductionItems = List.ResourceProductionItems(stcResource.CategoryID, MyBase.ID)
        stcResource.ExcludedRooms = List.Rooms(RoomParentType.RoomTypeXResourceCategory, MyBase.ID, 0, TELLERAUser.ID)

        'Get Package Items
        PackageItems = PackageResources()

        'Dispose of the Data Access Component and other local variables
        dac.Dispose()
        ' Load keeps no component, so the dac field is Nothing after it returns.
        dac = Nothing
        prmParameters = Nothing
        dtrReader = Nothing

    End Sub

    'Saves the object
    Public Overrides Function Save() As Boolean

        'Initialize the data access component
        Dim intEditType As Integer, intSuccess As Integer, dtrSuccess As DataTableReader
        ' This component in the dac field is shared by SavePricing, SaveProductionItems and
        ' RemoveReferences. SavePackageItems disposes it midway and puts a new one in its place,
        ' which the later steps and the final Dispose then use.
        dac = New DataAccessComponent(True)
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection

        ' When validation fails, the errors have already been shown and nothing is written. The
        ' function then ends without a Return, so it gives False.
        If Validated() = True Then

            'Set the edit type for the stored procedure
            If MyBase.ID = 0 Then
                ' An ID of 0 means the record has never been saved, so it is added. Any other ID
                ' updates that row.
                intEditType = EditType.Add
            Else
                intEditType = EditType.Update
            End If

            'Set the stored procedure parameters and execute
            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmParameters.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            prmParameters.Add("@Description", SqlDbType.NVarChar).Value = stcResource.Description
            prmParameters.Add("@CategoryID", SqlDbType.Int).Value = stcResource.CategoryID
            prmParameters.Add("@QuantityAvailable", SqlDbType.Float).Value = stcResource.QuantityAvailable
            prmParameters.Add("@AllowOverbook", SqlDbType.Bit).Value = stcResource.AllowOverbook
            prmParameters.Add("@MaintainInventory", SqlDbType.Bit).Value = stcResource.MaintainInventory
            prmParameters.Add("@OverrideDesc", SqlDbType.Bit).Value = stcResource.OverrideDescription
            prmParameters.Add("@AccountID", SqlDbType.Int).Value = stcResource.AccountID
            prmParameters.Add("@Notes", SqlDbType.NVarChar).Value = stcResource.Notes
            prmParameters.Add("@GroupingID", SqlDbType.Int).Value = stcResource.GroupingID
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmParameters.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
            prmParameters.Add("@AvailableOnWeb", SqlDbType.Bit).Value = stcResource.AvailableOnWeb
            prmParameters.Add("@ExpressCheckout", SqlDbType.Bit).Value = stcResource.ExpressCheckout
            prmParameters.Add("@Alert", SqlDbType.NVarChar).Value = stcResource.Alert
            prmParameters.Add("@ResourceAlertDisplayOnWeb", SqlDbType.Bit).Value = ResourceAlertDisplayOnWeb
            prmParameters.Add("@WebSequence", SqlDbType.Int).Value = stcResource.WebSequence
            prmParameters.Add("@ProductionItem", SqlDbType.Bit).Value = stcResource.ProductionItem
            prmParameters.Add("@ProductionItemID", SqlDbType.Int).Value = intProductionItem
            ' The ChangeCounter read by Load goes with the update. A Success of 0 in the result is
            ' reported below as another user's change.
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            prmParameters.Add("@Serves", SqlDbType.Float).Value = Serves
            prmParameters.Add("@MinQuantity", SqlDbType.Float).Value = MinQuantity
            prmParameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = ExternalReference
            prmParameters.Add("@Internal", SqlDbType.Bit).Value = Internal
            prmParameters.Add("@WebHideSpecialInstructions", SqlDbType.Bit).Value = WebHideSpecialInstructions
            prmParameters.Add("@UsePackageItemPrice", SqlDbType.Bit).Value = UsePackageItemPrice
            prmParameters.Add("@CopyResourceID", SqlDbType.Int).Value = Me.CopyResourceID
            If DataAccessComponent.PatchNumber >= 201705160 Then
                prmParameters.Add("@ExchangeEquipmentMailbox1", SqlDbType.NVarChar).Value = ExchangeEquipmentMailbox1
                prmParameters.Add("@ExchangeEquipmentMailbox2", SqlDbType.NVarChar).Value = ExchangeEquipmentMailbox2
                prmParameters.Add("@ExchangeEquipmentMailbox3", SqlDbType.NVarChar).Value = ExchangeEquipmentMailbox3
                prmParameters.Add("@ExchangeEquipmentMailbox4", SqlDbType.NVarChar).Value = ExchangeEquipmentMailbox4
                prmParameters.Add("@ExchangeEquipmentMailbox5", SqlDbType.NVarChar).Value = ExchangeEquipmentMailbox5
            End If

            'Execute the query and get the status from the resultset
            dtrSuccess = dac.ExecuteReader(StoredProcedure, prmParameters)
            If intEditType = EditType.Add Then
                If dtrSuccess.Read Then
                    ' On add, the procedure returns the new key in NextCounter. That key becomes
                    ' MyBase.ID before any child is saved, so every child is written under it.
                    MyBase.ID = CInt(dtrSuccess("NextCounter"))
                    dtrSuccess.Close()
                    ' In VB True is -1, so negating the comparison gives 1 when the new ID is
                    ' positive and 0 otherwise. For example, NextCounter 42 gives 1, while
                    ' NextCounter 0 gives 0 and the save fails.
                    intSuccess = -(MyBase.ID > 0)
                End If
            Else
                If dtrSuccess.Read Then
                    intSuccess = CInt(dtrSuccess("Success"))
                    dtrSuccess.Close()
                End If
            End If
            ' intSuccess starts at 0, so an empty result set on add or update is treated as a
            ' failure as well.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                dac.Dispose()
                dac = Nothing
                ' The object is marked Invalid and the component disposed before throwing, so no
                ' child collection is saved.
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            Else 'If the changes were successful, then save the child collections

                ' For a copy, every child row is reset to look unsaved, so the child saves treat
                ' each row as new for the new ID instead of skipping or updating it.
                If Me.CopyResourceID <> 0 Then
                    stcResource.Calculations.RowFilter = String.Empty
                    For Each drvCalculation As DataRowView In stcResource.Calculations
                        ' Calculation rows get OriginalValue 0, the same reset that excluded rooms
                        ' get below.
                        drvCalculation("OriginalValue") = 0
                    Next
                    ' AcceptChanges commits the edited values and sets each row's state to
                    ' Unchanged, so the reset flags become the rows' committed values.
                    stcResource.Calculations.Table.AcceptChanges()
                    ' This filter stays on the view, and SavePricing appends " AND Edited <> 0" to
                    ' a copy of it. A copy therefore inserts only pricing rows that have a pricing method.
                    stcResource.Pricing.RowFilter = "PricingMethodID <> 0"
                    For Each drvPricing As DataRowView In stcResource.Pricing
                        With drvPricing
                            .Item("PreExisting") = 0
                            .Item("Edited") = 1
                        End With
                    Next
                    stcResource.pricing.Table.AcceptChanges()
                    stcResource.Images.RowFilter = String.Empty
                    For Each drvImage As DataRowView In stcResource.Images
                        With drvImage
                            .Item("PreExisting") = 0
                            .Item("Edited") = 1
                        End With
                    Next
                    stcResource.Images.Table.AcceptChanges()
                    stcResource.ProductionItems.RowFilter = String.Empty
                    For Each drvProductionItem As DataRowView In stcResource.ProductionItems
                        With drvProductionItem
                            .Item("PreExisting") = 0
                            .Item("Edited") = 1
                        End With
                    Next
                    stcResource.ProductionItems.Table.AcceptChanges()
                    stcResource.ExcludedRooms.RowFilter = String.Empty
                    For Each drvRoom As DataRowView In stcResource.ExcludedRooms
                        drvRoom.Item("OriginalValue") = 0
                    Next
                    stcResource.ExcludedRooms.Table.AcceptChanges()
                End If

                ' Calculations, images and rooms are saved through the SaveChildren helpers, which
                ' receive the whole object.
                SaveChildren.Calculations(Me)
                SaveChildren.Images(Me)
                SaveChildren.Rooms(Me)

                ' SavePricing and SaveProductionItems read parameters from the dac field, so they
                ' must run before SavePackageItems replaces that component.
                If Not Internal Then SavePricing()
                SaveProductionItems()
                ' Runs on every successful save, whether or not there is a package list to send.
                SavePackageItems()
                ' The user is asked only when the resource was just saved as inactive, is tied to
                ' a feature, and the user holds the RoomFeatures right. Answering No leaves the
                ' references in place.
                If Not MyBase.Active Then
                    If TiedToFeature = True Then
                        If TELLERAUser.SecurityAccess(SecurityProcess.RoomFeatures) = True Then
                            If System.Windows.Forms.MessageBox.Show("Do you want to remove references to this Resource on " & TELLERASettings.RoomTitleSingular & " Features now that it is Inactive?", "Remove References", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                'Remove references to this Resource on Room Feature which is tied to a Category and Category is tied to a Price Modifier 
                                RemoveReferences()
                            End If
                        End If
                    End If
                End If
            End If

            'Close the connection to the datareader and the database
            dac.Dispose()

            'Dispose of the data access component
            dac = Nothing
            prmParameters = Nothing
            dtrSuccess = Nothing
            ' Returns True once the main row and every child save have finished without an
            ' exception.
            Return True
        End If
        dac.Dispose()
        dac = Nothing
    End Function

    'Deletes the object
    Public Overrides Function Delete(ByVal intResourceID As Integer) As Boolean

        'Initialize the data access component
        Dim prmParameters As SqlParameterCollection
        dac = New DataAccessComponent(True)
        prmParameters = dac.ParameterCollection
        ' Problems found here are recorded as validation errors. Any matching service order detail
        ' rows block the delete.
        ErrorList.ErrorType = ErrorList.Type.ValidationError
        ' The last argument is an extra SQL condition. It limits the checked detail rows to those
        ' whose service order has a non-null CategoryID other than 2147483647.
        Globals.Functions.CheckForRecords("tblServiceOrderDetail", "ResourceID", CStr(intResourceID), MyBase.Name, "Service Order Item(s)", ErrorList, "(SELECT CategoryID FROM tblServiceOrder WHERE tblServiceOrder.ID = tblServiceOrderDetail.ServiceOrderID AND tblServiceOrder.CategoryID <> 2147483647) Is Not Null")
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            ' The user must confirm. Declining returns False without touching the database.
            If Messages.VerifyDelete(MyBase.Name) = True Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@ID", SqlDbType.Int).Value = intResourceID

                'Execute the query and get the status from the resultset
                If dac.Execute(StoredProcedure, prmParameters) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    ' A zero return from Execute means nothing was deleted. The component is
                    ' disposed and then the failure is raised.
                    Throw New Exception("Delete operation failed.", TELLERAException)
                End If

                'Dispose of the data access component
                dac.Dispose()
                dac = Nothing
                prmParameters = Nothing

                Return True
            End If
        End If
        ' Reached when records block the delete or the user declines. The function then returns
        ' False by default.
        dac.Dispose()
        dac = Nothing

    End Function

    'Validates the object
    Public Overrides Function Validated() As Boolean

        Dim dvImages As DataView

        'Check all fields for validation
        MyBase.Validated()
        ' Walks the schema Load put in Columns, so only fields with a result column are checked.
        ' The size and nullability limits come from that schema.
        For Each drwColumn As DataRow In Columns.Rows
            With drwColumn
                Select Case .Item("ColumnName").ToString
                    Case "Description"
                        Globals.Functions.ValidateFieldString(stcResource.Description, "Description", Not .Item("AllowDBNull"), CInt(.Item("ColumnSize")), ErrorList)
                        ' Looks for duplicate descriptions in tblResource only within the same
                        ' category, ignoring this record's own ID.
                        Globals.Functions.CheckForDuplicates("tblResource", "ResourceDescription", stcResource.Description, "ID", MyBase.ID.ToString, ErrorList, "CategoryID = " & stcResource.CategoryID)
                    Case "QuantityAvailable"
                        Globals.Functions.ValidateFieldNumber(stcResource.QuantityAvailable, "Quantity Available", 0, 999999, ErrorList)
                        ' Example: with MaintainInventory on, QuantityAvailable 5 and MinQuantity
                        ' 10 add an error. With MaintainInventory off, the comparison is skipped.
                        If stcResource.MaintainInventory AndAlso stcResource.QuantityAvailable < MinQuantity Then
                            ErrorList.Add("Min. Quantity must be less than or equal to Quantity Available.")
                        End If
                    Case "GroupingID"
                        Globals.Functions.ValidateFieldComboBox(stcResource.GroupingID, "Grouping", ErrorList)
                    Case "AccountID"
                        Globals.Functions.ValidateFieldComboBox(stcResource.AccountID, "Account", ErrorList)
                    Case "Notes"
                        Globals.Functions.ValidateFieldString(stcResource.Notes, "Notes", Not .Item("AllowDBNull"), CInt(.Item("ColumnSize")), ErrorList)
                    Case "Alert"
                        Globals.Functions.ValidateFieldString(stcResource.Alert, "Alert", Not .Item("AllowDBNull"), CInt(.Item("ColumnSize")), ErrorList)
                    Case "ExternalReference"
                        Globals.Functions.ValidateFieldString(Me.ExternalReference, "External Reference", Not .Item("AllowDBNull"), CInt(.Item("ColumnSize")), ErrorList)
                End Select
                ' Called for every schema column, whether or not the Select Case above checked it.
                SetSelectedField(.Item("ColumnName").ToString)
            End With
        Next

        'Check that image descriptions are present.
        dvImages = New DataView(stcResource.Images.Table.Copy)
        ' Filters a copy of the images table, so the live view's filter is left as it was. Only
        ' rows flagged Edited = 1 are checked.
        dvImages.RowFilter = "Edited = 1"
        For Each drvImage As DataRowView In dvImages
            ' Finds the Description entry among the image column definitions to get its size and
            ' nullability, and stops at the first match.
            For Each drcColumnDefinition As DataRow In dtbImageColumns.Rows
                If drcColumnDefinition.Item("ColumnName") = "Description" Then
                    Globals.Functions.ValidateFieldString(Nz(drvImage.Item("Description"), String.Empty), "Image Description", Not drcColumnDefinition("AllowDBNull"), drcColumnDefinition("ColumnSize"))
                    Exit For
                End If
            Next
        Next

        ' The license check needs both the patch threshold and a positive sync limit. With a limit
        ' of 0, mailboxes are not checked.
        If DataAccessComponent.PatchNumber >= 201705160 AndAlso TELLERASettings.ExchangeRoomSyncLimit > 0 Then
            Dim l As New List(Of String)
            If Not String.IsNullOrEmpty(ExchangeEquipmentMailbox1) Then l.Add(ExchangeEquipmentMailbox1)
            If Not String.IsNullOrEmpty(ExchangeEquipmentMailbox2) Then l.Add(ExchangeEquipmentMailbox2)
            If Not String.IsNullOrEmpty(ExchangeEquipmentMailbox3) Then l.Add(ExchangeEquipmentMailbox3)
            If Not String.IsNullOrEmpty(ExchangeEquipmentMailbox4) Then l.Add(ExchangeEquipmentMailbox4)
            If Not String.IsNullOrEmpty(ExchangeEquipmentMailbox5) Then l.Add(ExchangeEquipmentMailbox5)
            If l.Count > 0 Then
                ' This local component and parameter collection hide the dac field, which is left
                ' as it was.
                Dim dac As New DataAccessComponent
                Dim prmParameters As SqlParameterCollection = dac.ParameterCollection
                Dim dtrItems As DataTableReader
                prmParameters.Add("@LicenseLimit", SqlDbType.Int).Value = TELLERASettings.ExchangeRoomSyncLimit
                prmParameters.Add("@ItemID", SqlDbType.Int).Value = MyBase.ID
                prmParameters.Add("@ParentTypeID", SqlDbType.Int).Value = ParentType.Equipment
                ' Only the non-empty mailbox names are sent, built into XML by GetValuesXML with
                ' the name Mailboxes.
                prmParameters.Add("@ExchangeRoomList", SqlDbType.Xml).Value = Common.Functions.GetValuesXML(l, "Mailboxes")
                dtrItems = dac.ExecuteReader("tellera_CFG_ExchangeRoomSync_LicenseCheck", prmParameters)
                Dim blnOK As Boolean
                If dtrItems.Read Then
                    ' If no row comes back, blnOK stays False, which counts as going over the
                    ' limit.
                    blnOK = dtrItems("OKToAdd")
                End If
                dtrItems.Close()
                dtrItems = Nothing
                ' Holding the sync license key overrides the count. The error appears only when
                ' the check fails and that key is also missing.
                If Not blnOK AndAlso Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ExchangeRoomSync) Then
                    ErrorList.Add("Cannot add Exchange Room Mailbox. You will exceed your license of " & TELLERASettings.ExchangeRoomSyncLimit & " Exchange Room Mailboxes.")
                End If
            End If
        End If

        'Show any errors.
        If ErrorList.ErrorsExist Then
            ' Shows the errors and falls through to the function's default False.
            ErrorList.Show()
        Else
            Return True
        End If

    End Function

    'Save the pricing collection
    Public Sub SavePricing()

        'Declare and load the parameters collection
        Dim drvPricing As DataRowView
        Dim dvwPricing As DataView
        Dim prmParameters As SqlParameterCollection

        'Only save those that are changed
        dvwPricing = New DataView(stcResource.Pricing.Table, stcResource.Pricing.RowFilter, stcResource.Pricing.Sort, stcResource.Pricing.RowStateFilter)
        ' A new view over the same table copies the current filter, sort and row state filter, so
        ' adding Edited <> 0 leaves the Pricing view's own filter untouched. During a copy, the
        ' inherited filter becomes PricingMethodID <> 0 AND Edited <> 0.
        If dvwPricing.RowFilter Is Nothing OrElse dvwPricing.RowFilter.Length = 0 Then
            dvwPricing.RowFilter = "Edited <> 0"
        Else
            dvwPricing.RowFilter &= " AND Edited <> 0"
        End If

        ' Uses the dac field, so a caller outside Save must leave a live component there. Inside
        ' Save it is the one created at the start of Save.
        prmParameters = dac.ParameterCollection
        ' Each row's action comes from PreExisting and PricingMethodID. A new row with a method is
        ' inserted, and an existing row with method 0 is deleted. Every other combination,
        ' including a new row with method 0, is sent as an update.
        For Each drvPricing In dvwPricing

            'Clear the parameters collection
            prmParameters.Clear()

            'If it is not pre-existing and the pricing method is not 0 = none, then this is an insert
            If drvPricing("PreExisting") = 0 And drvPricing("PricingMethodID") <> 0 Then
                ' Inserts are keyed by ResourceID and also send RateScheduleID as @RateID, which
                ' updates do not send.
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                prmParameters.Add("@ResourceID", SqlDbType.Int).Value = MyBase.ID
                prmParameters.Add("@Price", SqlDbType.Money).Value = drvPricing("Price")
                prmParameters.Add("@PricingMethodID", SqlDbType.Int).Value = drvPricing("PricingMethodID")
                prmParameters.Add("@MinimumCharge", SqlDbType.Money).Value = drvPricing("Min. Charge")
                prmParameters.Add("@RateID", SqlDbType.Int).Value = drvPricing("RateScheduleID")
                ' Discount is kept as a percentage and sent as a fraction, so 15 becomes 0.15. The
                ' update branch converts it the same way.
                prmParameters.Add("@DiscountPercent", SqlDbType.Real).Value = drvPricing("Discount") / 100
                prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                prmParameters.Add("@MaxCharge", SqlDbType.Money).Value = drvPricing("Max. Charge")
                prmParameters.Add("@FlatAmount", SqlDbType.Money).Value = drvPricing("Flat Price")
                prmParameters.Add("@HalfDayPrice", SqlDbType.Money).Value = drvPricing("Half Day Price")
                prmParameters.Add("@FullDayPrice", SqlDbType.Money).Value = drvPricing("Full Day Price")
                prmParameters.Add("@Hours", SqlDbType.Money).Value = drvPricing("Hours")

                'If it was pre-existing and the method = 0, then the row is to be deleted
            ElseIf drvPricing("PreExisting") <> 0 And drvPricing("PricingMethodID") = 0 Then
                ' A delete needs only the pricing row's own ID.
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@ResourcePricingID", SqlDbType.Int).Value = drvPricing("ResourcePricingID")
            Else 'It is an update
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update
                prmParameters.Add("@ResourcePricingID", SqlDbType.Int).Value = drvPricing("ResourcePricingID")
                prmParameters.Add("@Price", SqlDbType.Money).Value = drvPricing("Price")
                prmParameters.Add("@PricingMethodID", SqlDbType.Int).Value = drvPricing("PricingMethodID")
                prmParameters.Add("@MinimumCharge", SqlDbType.Money).Value = drvPricing("Min. Charge")
                prmParameters.Add("@DiscountPercent", SqlDbType.Real).Value = drvPricing("Discount") / 100
                prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                prmParameters.Add("@MaxCharge", SqlDbType.Money).Value = drvPricing("Max. Charge")
                prmParameters.Add("@FlatAmount", SqlDbType.Money).Value = drvPricing("Flat Price")
                prmParameters.Add("@HalfDayPrice", SqlDbType.Money).Value = drvPricing("Half Day Price")
                prmParameters.Add("@FullDayPrice", SqlDbType.Money).Value = drvPricing("Full Day Price")
                prmParameters.Add("@Hours", SqlDbType.Money).Value = drvPricing("Hours")

            End If

            'Execute the query
            dac.Execute("tellera_CFG_Resource_Edit_Pricing", prmParameters)

        Next

        'Clean up
        dvwPricing.Dispose()
        dvwPricing = Nothing
        prmParameters = Nothing
        drvPricing = Nothing

    End Sub

    'Save the production items collection
    Private Sub SaveProductionItems()

        'Declare and load the parameters collection
        Dim drvProductionItem As DataRowView
        Dim dvwProductionItems As DataView
        Dim prmParameters As SqlParameterCollection

        'Only save those that are changed
        dvwProductionItems = stcResource.ProductionItems
        ' This filter is set on the shared ProductionItems view itself, not on a copy. After
        ' saving, that view shows only edited rows until someone changes the filter.
        dvwProductionItems.RowFilter = "Edited <> 0"
        ' Uses the dac field Save set up, so this must run before SavePackageItems replaces it.
        prmParameters = dac.ParameterCollection
        For Each drvProductionItem In dvwProductionItems

            'Clear the parameters collection
            prmParameters.Clear()

            'If quantity equates to zero, then delete
            If drvProductionItem("Quantity") = 0 Then
                ' A quantity of zero deletes the link whether or not it already existed.
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            Else

                'If it is pre-existing then this is an update
                If drvProductionItem("PreExisting") <> 0 Then
                    prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update

                Else 'Otherwise it is an insert
                    prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                End If
            End If

            'Set parameters for stored procedure
            prmParameters.Add("@ResourceID", SqlDbType.Int).Value = MyBase.ID
            ' ResourceID, ItemID and Quantity are sent for all three actions, including delete.
            prmParameters.Add("@ItemID", SqlDbType.Int).Value = drvProductionItem("ItemID")
            prmParameters.Add("@Quantity", SqlDbType.Float).Value = drvProductionItem("Quantity")

            'Execute the query.
            dac.Execute("tellera_CFG_Resource_Edit_ProductionItems", prmParameters)

        Next

    End Sub

    ''' <summary>
    ''' Clears the parameters left by the previous step, then asks the procedure to remove this
    ''' resource from feature references for the current user. When called from Save, it runs on the
    ''' component SavePackageItems created.
    ''' </summary>
    Private Sub RemoveReferences()

        'Set the parameters collection
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection
        prmParameters.Clear()
        prmParameters.Add("@ResourceID", SqlDbType.Int).Value = MyBase.ID
        prmParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        'Execute the query
        dac.Execute("tellera_CFG_Resource_RemoveReferences", prmParameters)

        'Clean up
        prmParameters = Nothing

    End Sub

#Region "Package"

    ''' <summary>
    ''' This uses its own component and disposes it, leaving the dac field as it was.
    ''' </summary>
    Private Function PackageResources() As DataView
        Dim dac As New DataAccessComponent()
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection()
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        ' MyBase.ID is sent as the package resource, and CategoryID, RoomID and RatePlanID are
        ' sent as they currently stand on the object.
        prmParameters.Add("@PackageResourceID", SqlDbType.Int).Value = MyBase.ID
        prmParameters.Add("@CategoryID", SqlDbType.Int).Value = CategoryID
        prmParameters.Add("@RoomID", SqlDbType.Int).Value = RoomID
        prmParameters.Add("@RatePlanID", SqlDbType.Int).Value = RatePlanID

        Dim dvResult As DataView
        ' Rows come back sorted by Grouping and then by Resource.
        dvResult = dac.Retrieve("tellera_CFG_Package_Edit_Resources", "Grouping, Resource", prmParameters)

        prmParameters = Nothing
        ' Only the local component is disposed. The returned view is kept as PackageItems by Load
        ' and the constructor.
        dac.Dispose()
        Return dvResult
    End Function

    ''' <summary>
    ''' Commits pending edits on the package table, then copies the table into a DataSet named
    ''' Resources, so the XML root is Resources and each row becomes one element.
    ''' </summary>
    Private Function GetResourcesXML() As String
        ' AcceptChanges sets the live table's row states to Unchanged, and this happens every time
        ' the XML is built.
        PackageItems.Table.AcceptChanges()

        Dim dstPackage As New DataSet("Resources")
        Dim dtbPackage As DataTable = PackageItems.Table.Copy
        For Each dclColumn As DataColumn In dtbPackage.Columns
            ' With every column mapped as an attribute, a row with hypothetical columns A = 5 and
            ' B = 2 becomes a single element carrying A="5" B="2" rather than child elements.
            dclColumn.ColumnMapping = MappingType.Attribute
        Next
        dstPackage.Tables.Add(dtbPackage)

        Return dstPackage.GetXml()
    End Function

    ''' <summary>
    ''' Disposes the component Save has been using and replaces it with a new one, so
    ''' RemoveReferences and the final Dispose in Save run on the new component.
    ''' </summary>
    Private Sub SavePackageItems()
        'Set the parameters collection
        dac.Dispose()
        dac = New DataAccessComponent()
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection()
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update
        prmParameters.Add("@PackageResourceID", SqlDbType.Int).Value = MyBase.ID
        ' When Package is False, no @ResourceList is sent and the procedure receives only the edit
        ' type and the ID.
        If Package Then
            prmParameters.Add("@ResourceList", SqlDbType.Xml).Value = GetResourcesXML()
        End If

        'Execute the query
        dac.Execute("tellera_CFG_Package_Edit_Resources", prmParameters)

        'Clean up
        prmParameters = Nothing

    End Sub

#End Region

End Class
