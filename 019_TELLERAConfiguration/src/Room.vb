' Represents one room record for configuration screens. It keeps most fields in the private
' stcRoom structure and loads them from one stored-procedure row plus a set of child DataViews. A
' new room comes from the constructor: it takes building defaults, or, in images-and-pricing mode,
' only an empty structure. Load fills the fields and then either every child list or just Images
' and Pricing. Save calls Validated, which checks fields against schema rows that a full Load
' places in Columns, writes the main record, then writes each child list. Load, Save and Delete
' each create the shared dac field, and Save's private helpers run on it before it is disposed.
#Region " Imports "

Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Constants
Imports DataAccessComponent = TELLERA.Common.DataAccessComponent

#End Region

Public Class Room
    Inherits TELLERAObject
    
#Region " Member Variables "
    ''' <summary>
    ''' Schema rows for the attachment list. Validated reads their ColumnName, AllowDBNull and
    ''' ColumnSize to check attachment descriptions. The field is passed to List.Attachments in the
    ''' constructor and in the full Load, and AttachmentColumnDefinition exposes it.
    ''' </summary>
    Private dtbAttachmentColumns As DataTable
    ''' <summary>
    ''' Image-list schema rows, used the same way as the attachment rows. Validated looks here for
    ''' the Description limits of edited images. The field is passed to List.Images on every load
    ''' path.
    ''' </summary>
    Private dtbImageColumns As DataTable
    ''' <summary>
    ''' Drawing-list schema rows, passed to List.Drawings. Validated reads them to check the
    ''' descriptions of edited drawings.
    ''' </summary>
    Private dtbDrawingColumns As DataTable
    ''' <summary>
    ''' Backing store for nearly every public property. Because it is a structure held in a field,
    ''' statements such as Me.stcCurrentRoom.BuildingID = x change the stored value in place.
    ''' </summary>
    Private stcCurrentRoom As stcRoom
    ''' <summary>
    ''' Data component for the current operation only. Load, Save and Delete each create a new one.
    ''' SaveAttachments, SaveDrawings, SaveExcludedResources, SavePricing, SaveSetupTypes,
    ''' SaveWebTemplates and RemoveReferences all use its ParameterCollection and Execute, so they
    ''' work only while Save holds a live instance.
    ''' </summary>
    Private dac As DataAccessComponent

    ''' <summary>
    ''' Set from the Building in the full constructor, then overwritten by Load from the
    ''' CostPerSquareFoot column.
    ''' </summary>
    Private sngBuildingCostPerSquareFootPerYear As Single
    ''' <summary>
    ''' Set from the Building in the full constructor, then replaced by Load from the
    ''' AnnualOperatingHours column.
    ''' </summary>
    Private intAnnualOperatingHours As Integer
#End Region

#Region " Properties "
    ''' <summary>
    ''' Room code. Validated rejects a duplicate code within the same building, excluding this
    ''' room's own ID.
    ''' </summary>
    Public Property Room() As String
        Get
            Return stcCurrentRoom.Room
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.Room = value
        End Set
    End Property
    ''' <summary>
    ''' Validated checks this value under the label "&lt;room title&gt; Name".
    ''' </summary>
    Public Property Description() As String
        Get
            Return stcCurrentRoom.Description
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.Description = value
        End Set
    End Property
    Public Property BuildingID() As Integer
        Get
            Return stcCurrentRoom.BuildingID
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.BuildingID = value
        End Set
    End Property
    Public Property DefaultSetupTypeID() As Integer
        Get
            Return stcCurrentRoom.DefaultSetupTypeID
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.DefaultSetupTypeID = value
        End Set
    End Property
    Public Property RoomType() As Integer
        Get
            Return stcCurrentRoom.RoomType
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.RoomType = value
        End Set
    End Property
    Public Property AccountID() As Integer
        Get
            Return stcCurrentRoom.AccountID
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.AccountID = value
        End Set
    End Property
    ''' <summary>
    ''' Sent as a Real parameter, so the Double is narrowed when it is written.
    ''' </summary>
    Public Property SetupHours() As Double
        Get
            Return stcCurrentRoom.SetupHours
        End Get
        Set(ByVal value As Double)
            stcCurrentRoom.SetupHours = value
        End Set
    End Property
    Public Property TeardownHours() As Double
        Get
            Return stcCurrentRoom.TeardownHours
        End Get
        Set(ByVal value As Double)
            stcCurrentRoom.TeardownHours = value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return stcCurrentRoom.Notes
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.Notes = value
        End Set
    End Property
    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentRoom.DisplayOnWeb
        End Get
        Set(ByVal value As Boolean)
            stcCurrentRoom.DisplayOnWeb = value
        End Set
    End Property
    Public Property PromptForBillingReference() As Boolean
        Get
            Return stcCurrentRoom.PromptForBillingReference
        End Get
        Set(ByVal value As Boolean)
            stcCurrentRoom.PromptForBillingReference = value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return stcCurrentRoom.Phone
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.Phone = value
        End Set
    End Property
    Public Property AllowWebRequest() As Boolean
        Get
            Return stcCurrentRoom.AllowWebRequest
        End Get
        Set(ByVal value As Boolean)
            stcCurrentRoom.AllowWebRequest = value
        End Set
    End Property
    Public Property FloorID() As Integer
        Get
            Return stcCurrentRoom.FloorID
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.FloorID = value
        End Set
    End Property
    Public Property Classification() As Integer
        Get
            Return stcCurrentRoom.Classification
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.Classification = value
        End Set
    End Property
    ''' <summary>
    ''' Set to 1 for a new room by the full constructor.
    ''' </summary>
    Public Property Quantity() As Integer
        Get
            Return stcCurrentRoom.Quantity
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.Quantity = value
        End Set
    End Property
    ''' <summary>
    ''' Validated allows 0 to 999999 inclusive.
    ''' </summary>
    Public Property RoomSize() As Integer
        Get
            Return stcCurrentRoom.RoomSize
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.RoomSize = value
        End Set
    End Property
    Public Property InventoryPoolID() As Integer
        Get
            Return stcCurrentRoom.InventoryPoolID
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.InventoryPoolID = value
        End Set
    End Property
    Public Property URL() As String
        Get
            Return stcCurrentRoom.URL
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.URL = value
        End Set
    End Property
    Public Property ExternalReference() As String
        Get
            Return stcCurrentRoom.ExternalReference
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.ExternalReference = value
        End Set
    End Property
    Public Property HVACZone() As String
        Get
            Return stcCurrentRoom.HVACZone
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.HVACZone = value
        End Set
    End Property
    Public Property ImageFileName() As String
        Get
            Return stcCurrentRoom.ImageFileName
        End Get
        Set(ByVal value As String)
            stcCurrentRoom.ImageFileName = value
        End Set
    End Property
    ''' <summary>
    ''' Mapped to the SeqNo column. Validated allows 0 to 999999.
    ''' </summary>
    Public Property Sequence() As Integer
        Get
            Return stcCurrentRoom.Sequence
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.Sequence = value
        End Set
    End Property
    ''' <summary>
    ''' Set to 1 for a new room by the full constructor.
    ''' </summary>
    Public Property RoomCards() As Integer
        Get
            Return stcCurrentRoom.RoomCards
        End Get
        Set(ByVal value As Integer)
            stcCurrentRoom.RoomCards = value
        End Set
    End Property
    ''' <summary>
    ''' Affects the remove-references prompt in Save. An academic room also lets users with
    ''' AcademicUnitLinks access answer that prompt.
    ''' </summary>
    Public Property Academic() As Boolean
        Get
            Return stcCurrentRoom.Academic
        End Get
        Set(ByVal value As Boolean)
            stcCurrentRoom.Academic = value
        End Set
    End Property
    Public Property HideGroup() As Boolean
        Get
            Return stcCurrentRoom.HideGroup
        End Get
        Set(ByVal value As Boolean)
            stcCurrentRoom.HideGroup = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only. Only Load sets it, from the BookingsExist column. A new room reports False.
    ''' </summary>
    Public ReadOnly Property BookingsExist() As Boolean
        Get
            Return stcCurrentRoom.BookingsExist
        End Get
    End Property
    ''' <summary>
    ''' Read-only. Only Load sets it, from the IsComponent column.
    ''' </summary>
    Public ReadOnly Property IsComponent() As Boolean
        Get
            Return stcCurrentRoom.IsComponent
        End Get
    End Property
    ''' <summary>
    ''' Read-only. Load fills it from the TimeZoneID column in the room row.
    ''' </summary>
    Public ReadOnly Property BuildingTimeZoneID() As Integer
        Get
            Return stcCurrentRoom.BuildingTimeZone
        End Get
    End Property
    ''' <summary>
    ''' On a full Load it is requested with the room's CurrencySymbolID. When Copy is set, Save
    ''' zeroes each row's OriginalValue.
    ''' </summary>
    Public Property Calculations() As DataView
        Get
            Return stcCurrentRoom.Calculations
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Calculations = value
        End Set
    End Property
    ''' <summary>
    ''' Rows carry a Selected flag. Validated counts rows with Selected &lt;&gt; 0 on a copy of the
    ''' table when the room is a Group.
    ''' </summary>
    Public Property Components() As DataView
        Get
            Return stcCurrentRoom.Components
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Components = value
        End Set
    End Property
    ''' <summary>
    ''' Lists the features available to the room. When Copy is set, Save zeroes OriginalValue so
    ''' selected rows are stored again under the room's ID.
    ''' </summary>
    Public Property Features() As DataView
        Get
            Return stcCurrentRoom.Features
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Features = value
        End Set
    End Property
    ''' <summary>
    ''' SaveExcludedResources writes only the rows whose Selected value differs from OriginalValue,
    ''' as Add when Selected = 1 and otherwise as Delete.
    ''' </summary>
    Public Property ExcludedResources() As DataView
        Get
            Return stcCurrentRoom.ExcludedResources
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.ExcludedResources = value
        End Set
    End Property
    ''' <summary>
    ''' Rows carry PreExisting, Edited, "In Use", SetupTypeID and the "Min Capacity" and "Max
    ''' Capacity" columns. Validated and SaveSetupTypes both read these columns.
    ''' </summary>
    Public Property SetupTypes() As DataView
        Get
            Return stcCurrentRoom.SetupTypes
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.SetupTypes = value
        End Set
    End Property
    ''' <summary>
    ''' Rows carry PreExisting, Edited, PricingMethodID and the price columns. SavePricing keeps
    ''' whatever RowFilter is already on this view and adds an Edited test to it.
    ''' </summary>
    Public Property Pricing() As DataView
        Get
            Return stcCurrentRoom.Pricing
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Pricing = value
        End Set
    End Property
    ''' <summary>
    ''' Rows carry PreExisting, Edited, ID, Description, Notes, StoredFile and "File Name".
    ''' SaveAttachments leaves the RowFilter "Edited = 1" on this view after a save.
    ''' </summary>
    Public Property Attachments() As DataView
        Get
            Return stcCurrentRoom.Attachments
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Attachments = value
        End Set
    End Property
    ''' <summary>
    ''' The only child list, besides Pricing, that the images-and-pricing Load refreshes.
    ''' </summary>
    Public Property Images() As DataView
        Get
            Return stcCurrentRoom.Images
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Images = value
        End Set
    End Property
    ''' <summary>
    ''' Filled only by a full Load. No code here writes it back.
    ''' </summary>
    Public Property Users() As DataView
        Get
            Return stcCurrentRoom.Users
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Users = value
        End Set
    End Property
    ''' <summary>
    ''' SaveDrawings leaves the RowFilter "Edited = 1" on this view after a save.
    ''' </summary>
    Public Property Drawings() As DataView
        Get
            Return stcCurrentRoom.Drawings
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.Drawings = value
        End Set
    End Property
    ''' <summary>
    ''' When Copy is set, Save clears the ID of each row that has one and marks it Edited, before
    ''' the UDFs are written.
    ''' </summary>
    Public Property UDFs() As DataView
        Get
            Return stcCurrentRoom.UDFs
        End Get
        Set(ByVal value As DataView)
            stcCurrentRoom.UDFs = value
        End Set
    End Property
    Public ReadOnly Property AttachmentColumnDefinition() As DataTable
        Get
            Return Me.dtbAttachmentColumns
        End Get
    End Property
    Public ReadOnly Property DrawingColumnDefinition() As DataTable
        Get
            Return Me.dtbDrawingColumns
        End Get
    End Property
    Public ReadOnly Property ImageColumnDefinition() As DataTable
        Get
            Return Me.dtbImageColumns
        End Get
    End Property
    Public ReadOnly Property BuildingCostPerSquareFootPerYear() As Single
        Get
            Return Me.sngBuildingCostPerSquareFootPerYear
        End Get
    End Property
    ''' <summary>
    ''' Returns the Integer field widened to Single. For example, 2080 hours comes back as 2080.0.
    ''' </summary>
    Public ReadOnly Property BuildingAnnualOperatingHours() As Single
        Get
            Return Me.intAnnualOperatingHours
        End Get
    End Property

    ''' <summary>
    ''' When True, Save resets every child list after the main record is written, so the children
    ''' are written as new rows for this room's ID.
    ''' </summary>
    Public Property Copy As Boolean

    ''' <summary>
    ''' Kept outside stcRoom. Load reads it with Nz, so a null column becomes an empty string.
    ''' </summary>
    Public Property ConfirmationNotes As String

    Public Property Alert As String

    ''' <summary>
    ''' Loaded from RoomAlertDisplayOnWeb and sent as a Bit parameter.
    ''' </summary>
    Public Property RoomAlertDisplayOnWeb As Boolean

    ''' <summary>
    ''' Taken from the Building in the full constructor and replaced by Load. It is passed to the
    ''' Calculations list.
    ''' </summary>
    Public Property CurrencySymbolID As Integer

    ''' <summary>
    ''' Set only by the full constructor from the Building; Load does not change it.
    ''' </summary>
    Public Property CurrencySymbol As String

    Public Property TrailingSymbol As Boolean

    Public Property TiedToSISRoom As Boolean

    Public Property RequiresCheckIn As Boolean
    Public Property TiedToNoShowRule As Boolean
    Public Property CheckInMinutes As Integer


    ''' <summary>
    ''' Only the full Load assigns this view. Its rows carry ID, Selected and OriginalValue.
    ''' SaveWebTemplates sends the Selected value itself as the record type.
    ''' </summary>
    Public Property WebTemplates As DataView

    ''' <summary>
    ''' The five mailbox slots are loaded only when PatchNumber is at or above 201705160. They are
    ''' saved and license-checked only when the ExchangeRoomSyncLimit setting is also above zero.
    ''' </summary>
    Public Property ExchangeRoomMailbox1 As String
    Public Property ExchangeRoomMailbox2 As String
    Public Property ExchangeRoomMailbox3 As String
    Public Property ExchangeRoomMailbox4 As String
    Public Property ExchangeRoomMailbox5 As String

    ''' <summary>
    ''' Loaded and saved only when PatchNumber is at or above 201801260. When this is False, Save
    ''' sends the description as DBNull.
    ''' </summary>
    Public Property CalendaringTBDRoom As Boolean
    ''' <summary>
    ''' Validated makes this value required only while CalendaringTBDRoom is True.
    ''' </summary>
    Public Property CalendaringTBDRoomDescription As String


#End Region
    
#Region " Constructor "
    ''' <summary>
    ''' Creates a full new room for the given building by calling the two-argument constructor with
    ''' imagesAndPricingOnly = False.
    ''' </summary>
    Public Sub New(intBuildingID As Integer)
        Me.New(intBuildingID, False)
    End Sub

    ''' <summary>
    ''' Builds an unsaved room, so its ID is 0 until Save adds it. In the short mode the structure
    ''' stays empty and no building is read. In the full mode the room gets the building's cost and
    ''' currency, fixed field defaults, and child lists requested for parent ID 0.
    ''' </summary>
    Public Sub New(intBuildingID As Integer, imagesAndPricingOnly As Boolean)
        ' Passes the configured singular room title and the room procedure name to the base
        ' constructor.
        MyBase.New(Variables.TELLERASettings.RoomTitleSingular, "tellera_CFG_Room_Edit")

        ' In this mode Active is not set and every child DataView stays Nothing until Load(id,
        ' True) fills Images and Pricing.
        If imagesAndPricingOnly Then

            '* We just need enough structure to hold the images and the room pricing
            Me.stcCurrentRoom = New stcRoom

        Else

            'get building's cost per sq. ft and annual operating hours
            Dim bld As New Building
            ' Reads the building so a new room shows the building's cost, hours and currency
            ' before any room row exists.
            bld.Load(intBuildingID)
            Me.sngBuildingCostPerSquareFootPerYear = bld.CostPerSquareFoot
            Me.intAnnualOperatingHours = bld.AnnualOperatingHours
            Me.CurrencySymbolID = bld.CurrencySymbolID
            Me.CurrencySymbol = bld.CurrencySymbol
            Me.TrailingSymbol = bld.TrailingSymbol

            'set current room to a New room structure
            Me.stcCurrentRoom = New stcRoom
            ' Only BuildingID is copied into the structure, so lists requested later, such as
            ' RoomPricing, can use it.
            Me.stcCurrentRoom.BuildingID = intBuildingID
            ' A new room starts active and shown on the web, with one room card and a quantity of
            ' 1.
            Me.Active = True
            Me.stcCurrentRoom.Classification = TELLERA.Common.Constants.RoomClassification.Dedicated_Space
            Me.stcCurrentRoom.DisplayOnWeb = True
            Me.stcCurrentRoom.RoomCards = 1

            Me.stcCurrentRoom.Quantity = 1

            Dim oDAC As New DataAccessComponent()

            ' PersistConnection is a shared setting reached through the type, not through oDAC. It
            ' stays True for the six list calls below and is set back to False after them.
            DataAccessComponent.PersistConnection = True


            ' Parent ID 0 is the ID of the unsaved room, because Save treats ID 0 as an Add.
            Me.stcCurrentRoom.SetupTypes = TELLERA.Common.List.SetupTypes(0)
            Me.stcCurrentRoom.Pricing = TELLERA.Common.List.RoomPricing(0, intBuildingID)
            ' The last argument, True, and the column table are passed the same way as in the full
            ' Load. Validated later reads dtbAttachmentColumns.
            Me.stcCurrentRoom.Attachments = TELLERA.Common.List.Attachments(0, ParentType.Room, True, Me.dtbAttachmentColumns)
            Me.stcCurrentRoom.Images = TELLERA.Common.List.Images(0, ParentType.Room, True, Me.dtbImageColumns)
            Me.stcCurrentRoom.Drawings = TELLERA.Common.List.Drawings(ParentType.Room, 0, True, Me.dtbDrawingColumns)
            ' UDFs come from LocalList, not List, and use the same parent type and ID 0 as the
            ' other lists.
            Me.stcCurrentRoom.UDFs = TELLERA.Common.LocalList.UserDefinedFields(ParentType.Room, 0)

            '   PersistConnection is set back to False
            DataAccessComponent.PersistConnection = False


        End If

    End Sub
#End Region

#Region " Subs & Functions "

    ''' <summary>
    ''' Override entry point, which always performs a full load: fields, schema, and every child
    ''' list.
    ''' </summary>
    Public Overrides Sub Load(ByVal intRoomID As Integer)

        Me.Load(intRoomID, False)

    End Sub

    ''' <summary>
    ''' Reads the room row for intRoomID into the structure and the base fields. With
    ''' imagesAndPricingOnly False it also refreshes the Columns schema and all child lists. With
    ''' True it refreshes only Images and Pricing and leaves the other lists as they are.
    ''' </summary>
    Public Overloads Sub Load(intRoomID As Integer, imagesAndPricingOnly As Boolean)

        Dim sqcParameters As SqlClient.SqlParameterCollection
        Dim drdReader As DataTableReader

        ' Replaces any earlier component. Each exit path below disposes it and sets it to Nothing.
        Me.dac = New DataAccessComponent
        sqcParameters = Me.dac.ParameterCollection

        With sqcParameters
            ' The same procedure serves Load, Add, Edit and Delete, so @EditType selects the
            ' action.
            .Add("@EditType", SqlDbType.Int).Value = EditType.Load
            .Add("@ID", SqlDbType.Int).Value = intRoomID
        End With

        drdReader = dac.ExecuteReader(Me.StoredProcedure, sqcParameters)

        ' Only a full load refreshes Columns. Validated loops over Columns, so the images-only
        ' mode relies on a schema loaded earlier.
        If Not imagesAndPricingOnly Then
            Me.Columns = Me.dac.GetSchemaTable(Me.StoredProcedure, sqcParameters)
        End If

        ' When no row comes back, the fields keep their previous values and Me.ID is not updated.
        ' The list calls below then use whatever ID the object already had.
        If drdReader.Read() Then
            Me.ID = drdReader("ID")

            ' Text columns that may be null go through Nz with an empty-string default. Columns
            ' read without Nz, such as Description, convert DBNull by direct assignment, which
            ' raises an InvalidCastException.
            Me.stcCurrentRoom.Room = Functions.Nz(drdReader("Room"), String.Empty)
            Me.stcCurrentRoom.Description = drdReader("Description")
            Me.stcCurrentRoom.BuildingID = drdReader("BuildingID")
            Me.stcCurrentRoom.DefaultSetupTypeID = drdReader("DefaultSetupTypeID")
            ' The GroupingID column fills RoomType, and the RoomType column, further down, fills
            ' Classification. Save writes them back the same way.
            Me.stcCurrentRoom.RoomType = drdReader("GroupingID")
            Me.stcCurrentRoom.AccountID = drdReader("AccountID")
            Me.stcCurrentRoom.SetupHours = drdReader("SetupHours")
            Me.stcCurrentRoom.TeardownHours = drdReader("TeardownHours")
            Me.stcCurrentRoom.Notes = Functions.Nz(drdReader("Notes"), String.Empty)

            ' Audit and active state live on the base object rather than in stcRoom.
            Me.DateAdded = drdReader("DateAdded")
            Me.AddedBy = drdReader("AddedBy")
            Me.DateChanged = drdReader("DateChanged")
            Me.ChangedBy = drdReader("ChangedBy")
            Me.Active = drdReader("Active")

            Me.stcCurrentRoom.DisplayOnWeb = drdReader("DisplayOnWeb")
            Me.stcCurrentRoom.Phone = Functions.Nz(drdReader("Phone"), String.Empty)
            Me.stcCurrentRoom.AllowWebRequest = drdReader("AllowWebRequest")
            Me.stcCurrentRoom.FloorID = drdReader("FloorID")
            Me.stcCurrentRoom.Classification = drdReader("RoomType")
            Me.stcCurrentRoom.Quantity = drdReader("Quantity")
            Me.stcCurrentRoom.RoomSize = drdReader("RoomSize")
            Me.stcCurrentRoom.InventoryPoolID = drdReader("InventoryPoolID")
            Me.stcCurrentRoom.URL = Functions.Nz(drdReader("URL"), String.Empty)
            Me.stcCurrentRoom.ExternalReference = Functions.Nz(drdReader("ExternalReference"), String.Empty)
            Me.stcCurrentRoom.HVACZone = Functions.Nz(drdReader("HVACZone"), String.Empty)

            Me.ConfirmationNotes = Functions.Nz(drdReader("ConfirmationNotes"), String.Empty)
            Me.Alert = Functions.Nz(drdReader("Alert"), String.Empty)
            Me.RoomAlertDisplayOnWeb = drdReader("RoomAlertDisplayOnWeb")

            Me.stcCurrentRoom.ImageFileName = Functions.Nz(drdReader("ImageFileName"), String.Empty)
            Me.stcCurrentRoom.Sequence = drdReader("SeqNo")
            Me.stcCurrentRoom.RoomCards = drdReader("RoomCards")
            Me.stcCurrentRoom.Academic = drdReader("Academic")
            Me.stcCurrentRoom.HideGroup = drdReader("HideGroup")
            ' Save sends this counter back. An Edit that returns Success = 0 then throws the
            ' "Another user has made changes" exception.
            Me.ChangeCounter = drdReader("ChangeCounter")
            Me.stcCurrentRoom.BookingsExist = drdReader("BookingsExist")
            Me.stcCurrentRoom.IsComponent = drdReader("IsComponent")
            Me.stcCurrentRoom.BuildingTimeZone = drdReader("TimeZoneID")
            ' Load takes the building figures from the room row, so it needs no Building object.
            ' CurrencySymbol and TrailingSymbol are not refreshed here.
            Me.sngBuildingCostPerSquareFootPerYear = drdReader("CostPerSquareFoot")
            Me.intAnnualOperatingHours = drdReader("AnnualOperatingHours")

            Me.CurrencySymbolID = drdReader("CurrencySymbolID")

            Me.stcCurrentRoom.PromptForBillingReference = drdReader("PromptForBillingReference")

            Me.RequiresCheckIn = drdReader("RequiresCheckIn")
            Me.TiedToNoShowRule = drdReader("TiedToNoShowRule")

            Me.CheckInMinutes = drdReader("CheckInMinutes")

            ' These columns are read only when the database PatchNumber reaches the threshold.
            ' Below it, the mailbox properties keep their previous values, which are Nothing on a
            ' fresh object.
            If DataAccessComponent.PatchNumber >= 201705160 Then
                ExchangeRoomMailbox1 = Functions.Nz(drdReader("ExchangeRoomMailbox1"), "")
                ExchangeRoomMailbox2 = Functions.Nz(drdReader("ExchangeRoomMailbox2"), "")
                ExchangeRoomMailbox3 = Functions.Nz(drdReader("ExchangeRoomMailbox3"), "")
                ExchangeRoomMailbox4 = Functions.Nz(drdReader("ExchangeRoomMailbox4"), "")
                ExchangeRoomMailbox5 = Functions.Nz(drdReader("ExchangeRoomMailbox5"), "")
            End If

            ' Same pattern with a later threshold. CalendaringTBDRoom is read without Nz, so a
            ' DBNull in it raises an InvalidCastException.
            If DataAccessComponent.PatchNumber >= 201801260 Then
                CalendaringTBDRoom = drdReader("CalendaringTBDRoom")
                CalendaringTBDRoomDescription = Functions.Nz(drdReader("CalendaringTBDRoomDescription"), "")
            End If

        End If

        ' The reader is closed before the list calls, which fetch their own data.
        drdReader.Close()


        ' The images-only path refreshes just Images and Pricing, releases the component and
        ' leaves through Exit Sub before the dispose at the end of this method.
        If imagesAndPricingOnly Then

            '###################################################
            '* Just get Images & Pricing
            '###################################################


            Me.stcCurrentRoom.Images = TELLERA.Common.List.Images(Me.ID, ParentType.Room, False, Me.dtbImageColumns)
            ' Uses the BuildingID just read from the row, so room pricing is fetched for the
            ' building the room is in.
            Me.stcCurrentRoom.Pricing = TELLERA.Common.List.RoomPricing(Me.ID, Me.stcCurrentRoom.BuildingID)

            Me.dac.Dispose()
            Me.dac = Nothing
            Exit Sub

        Else

            '###################################################
            'get lists
            '###################################################

            'get calculations

            Me.stcCurrentRoom.Calculations = TELLERA.Common.List.Calculations(TELLERA.Common.Constants.CalculationParentType.Room, Me.ID, Me.CurrencySymbolID)
            'get room features
            Me.stcCurrentRoom.Features = TELLERA.Common.List.Features(FeatureParent.Room, Me.ID)
            'get resources
            Me.stcCurrentRoom.ExcludedResources = TELLERA.Common.List.Resources(Me.ID)
            'get room components
            Me.stcCurrentRoom.Components = TELLERA.Common.List.Rooms(RoomParentType.Room, Me.ID, 0)
            'get SetupTypes
            Me.stcCurrentRoom.SetupTypes = TELLERA.Common.List.SetupTypes(Me.ID)
            'get pricing
            Me.stcCurrentRoom.Pricing = TELLERA.Common.List.RoomPricing(Me.ID, Me.stcCurrentRoom.BuildingID)
            'get attachments
            Me.stcCurrentRoom.Attachments = TELLERA.Common.List.Attachments(Me.ID, ParentType.Room, True, Me.dtbAttachmentColumns)
            'get images
            Me.stcCurrentRoom.Images = TELLERA.Common.List.Images(Me.ID, ParentType.Room, True, Me.dtbImageColumns)
            'get users
            Me.stcCurrentRoom.Users = TELLERA.Common.List.Users(UserParentType.Room, Me.ID)
            'get drawings
            Me.stcCurrentRoom.Drawings = TELLERA.Common.List.Drawings(ParentType.Room, Me.ID, True, Me.dtbDrawingColumns)
            'get UDFs
            Me.stcCurrentRoom.UDFs = TELLERA.Common.LocalList.UserDefinedFields(ParentType.Room, Me.ID)

            ' WebTemplates is set only here. It lives on an auto-property, not in stcRoom.
            Me.WebTemplates = TELLERA.Common.List.RoomWebTemplates(Me.ID)

        End If


        ' End of the full-load path. The images-only path has already disposed the component and
        ' returned.
        Me.dac.Dispose()
        Me.dac = Nothing
        sqcParameters = Nothing
        drdReader = Nothing

    End Sub

    ''' <summary>
    ''' Saves the room and all its children. Returns False without writing when Validated fails. It
    ''' throws when the main write reports no success. In order, it writes the main record, sets the
    ''' new ID on an Add, optionally resets the lists for a copy, saves each child list under Me.ID,
    ''' and may remove references for an inactive room. It returns True on success.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        Dim sqcParameters As SqlClient.SqlParameterCollection
        Dim intEditType As Integer
        Dim intReturn As Integer
        Dim drdReader As DataTableReader

        Me.dac = New DataAccessComponent(True)
        sqcParameters = Me.dac.ParameterCollection

        ' Validated shows its error list and returns False when errors exist. The Else branch then
        ' disposes the component, and the function returns its default of False.
        If Me.Validated Then

            ' An ID of 0 marks an unsaved room, so it is added; any other ID is edited.
            If Me.ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Edit
            End If

            With sqcParameters
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = Me.ID

                .Add("@Room", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.Room
                .Add("@Description", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.Description
                .Add("@BuildingID", SqlDbType.Int).Value = Me.stcCurrentRoom.BuildingID
                .Add("@DefaultSetupTypeID", SqlDbType.Int).Value = Me.stcCurrentRoom.DefaultSetupTypeID
                ' The RoomType property is sent as @GroupingID and Classification as @RoomType,
                ' mirroring the column mapping in Load.
                .Add("@GroupingID", SqlDbType.Int).Value = Me.stcCurrentRoom.RoomType
                .Add("@AccountID", SqlDbType.Int).Value = Me.stcCurrentRoom.AccountID
                .Add("@SetupHours", SqlDbType.Real).Value = Me.stcCurrentRoom.SetupHours
                .Add("@TeardownHours", SqlDbType.Real).Value = Me.stcCurrentRoom.TeardownHours
                .Add("@Notes", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.Notes

                ' Every write in Save and its helpers is stamped with the current user's name.
                .Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Me.Active

                .Add("@DisplayOnWeb", SqlDbType.Bit).Value = Me.stcCurrentRoom.DisplayOnWeb
                .Add("@Phone", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.Phone
                .Add("@AllowWebRequest", SqlDbType.Bit).Value = Me.stcCurrentRoom.AllowWebRequest
                .Add("@FloorID", SqlDbType.Int).Value = Me.stcCurrentRoom.FloorID


                .Add("@RoomType", SqlDbType.Int).Value = Me.stcCurrentRoom.Classification
                .Add("@Quantity", SqlDbType.Int).Value = Me.stcCurrentRoom.Quantity
                .Add("@RoomSize", SqlDbType.Int).Value = Me.stcCurrentRoom.RoomSize
                .Add("@InventoryPoolID", SqlDbType.Int).Value = Me.stcCurrentRoom.InventoryPoolID


                .Add("@URL", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.URL

                .Add("@ExternalReference", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.ExternalReference
                .Add("@HVACZone", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.HVACZone

                .Add("@ConfirmationNotes", SqlDbType.NVarChar).Value = Me.ConfirmationNotes
                .Add("@Alert", SqlDbType.NVarChar).Value = Me.Alert
                .Add("@RoomAlertDisplayOnWeb", SqlDbType.Bit).Value = Me.RoomAlertDisplayOnWeb

                .Add("@ImageFileName", SqlDbType.NVarChar).Value = Me.stcCurrentRoom.ImageFileName
                .Add("@SeqNo", SqlDbType.Int).Value = Me.stcCurrentRoom.Sequence

                .Add("@RoomCards", SqlDbType.Int).Value = Me.stcCurrentRoom.RoomCards
                .Add("@Academic", SqlDbType.Bit).Value = Me.stcCurrentRoom.Academic
                .Add("@HideGroup", SqlDbType.Bit).Value = Me.stcCurrentRoom.HideGroup

                ' The counter read by Load goes back for the concurrency check that decides the
                ' Success value below.
                .Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

                .Add("@PromptForBillingReference", SqlDbType.Bit).Value = Me.stcCurrentRoom.PromptForBillingReference

                .Add("@RequiresCheckIn", SqlDbType.Bit).Value = Me.RequiresCheckIn
                .Add("@CheckInMinutes", SqlDbType.Int).Value = Me.CheckInMinutes

                ' The same two conditions gate the mailbox license check in Validated, so
                ' mailboxes are written only when they were also checked.
                If DataAccessComponent.PatchNumber >= 201705160 AndAlso Variables.TELLERASettings.ExchangeRoomSyncLimit > 0 Then

                    .Add("@ExchangeRoomMailbox1", SqlDbType.NVarChar).Value = Me.ExchangeRoomMailbox1
                    .Add("@ExchangeRoomMailbox2", SqlDbType.NVarChar).Value = Me.ExchangeRoomMailbox2
                    .Add("@ExchangeRoomMailbox3", SqlDbType.NVarChar).Value = Me.ExchangeRoomMailbox3
                    .Add("@ExchangeRoomMailbox4", SqlDbType.NVarChar).Value = Me.ExchangeRoomMailbox4
                    .Add("@ExchangeRoomMailbox5", SqlDbType.NVarChar).Value = Me.ExchangeRoomMailbox5

                End If

                If DataAccessComponent.PatchNumber >= 201801260 Then
                    .Add("@CalendaringTBDRoom", SqlDbType.Bit).Value = Me.CalendaringTBDRoom
                    ' IIf evaluates both branches, and both are plain values here. For example, a
                    ' False flag with the description "Overflow" sends DBNull, and a True flag
                    ' sends "Overflow".
                    .Add("@CalendaringTBDRoomDescription", SqlDbType.NVarChar).Value = IIf(Me.CalendaringTBDRoom, Me.CalendaringTBDRoomDescription, DBNull.Value)
                End If


            End With

            ' The Add result row carries NextCounter, the new room ID; the Edit result row carries
            ' Success.
            drdReader = dac.ExecuteReader(Me.StoredProcedure, sqcParameters)

            ' An Add counts as a success only when the returned ID is positive. For example,
            ' NextCounter 42 sets Me.ID = 42 and intReturn = 1. If no row is read, intReturn stays
            ' 0.
            If intEditType = EditType.Add Then
                If drdReader.Read Then
                    Me.ID = drdReader("NextCounter")
                    drdReader.Close()
                    intReturn = IIf(Me.ID > 0, 1, 0)
                End If
            Else
                If drdReader.Read Then
                    intReturn = drdReader("Success")
                    drdReader.Close()
                End If
            End If

            ' A failed write marks the object Invalid and disposes the component before throwing.
            ' The exception carries Variables.TELLERAException as its inner exception.
            If intReturn = 0 Then
                Me.Invalid = True
                Me.dac.Dispose()
                Me.dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            'reset lists and get IDs of items created for copy if necessary
            If Me.Copy Then
                stcCurrentRoom.Calculations.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Calculations
                    drvRow("OriginalValue") = 0
                Next
                ' AcceptChanges commits the rewritten values, leaving the rows Unchanged. The save
                ' helpers pick rows by column values such as Edited and OriginalValue, not by row
                ' state.
                Me.stcCurrentRoom.Calculations.Table.AcceptChanges()

                stcCurrentRoom.Components.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Components
                    drvRow("OriginalValue") = 0
                Next
                Me.stcCurrentRoom.Components.Table.AcceptChanges()

                ' Lists tracked by PreExisting and Edited are marked as not stored and edited.
                ' Their helpers then take the Add branch for each row.
                stcCurrentRoom.Images.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Images
                    drvRow("PreExisting") = 0
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.Images.Table.AcceptChanges()

                stcCurrentRoom.Features.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Features
                    drvRow("OriginalValue") = 0
                Next
                Me.stcCurrentRoom.Features.Table.AcceptChanges()

                ' Only UDF rows that already have an ID are touched. Clearing the ID and setting
                ' Edited = 1 makes those values be written again as new records for this room.
                stcCurrentRoom.UDFs.RowFilter = "ID Is Not Null"
                For Each drvRow As DataRowView In stcCurrentRoom.UDFs
                    drvRow("ID") = DBNull.Value
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.UDFs.Table.AcceptChanges()

                stcCurrentRoom.Attachments.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Attachments
                    drvRow("PreExisting") = 0
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.Attachments.Table.AcceptChanges()

                stcCurrentRoom.Drawings.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.Drawings
                    drvRow("PreExisting") = 0
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.Drawings.Table.AcceptChanges()

                stcCurrentRoom.ExcludedResources.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.ExcludedResources
                    drvRow("OriginalValue") = 0
                Next
                Me.stcCurrentRoom.ExcludedResources.Table.AcceptChanges()

                stcCurrentRoom.SetupTypes.RowFilter = String.Empty
                For Each drvRow As DataRowView In stcCurrentRoom.SetupTypes
                    drvRow("PreExisting") = 0
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.SetupTypes.Table.AcceptChanges()

                ' Only rows that carry a pricing method are flagged as new. The filter stays on
                ' the view, and SavePricing appends " AND Edited <> 0" to a copy of it, so on a copy only
                ' priced, edited rows reach the database.
                stcCurrentRoom.Pricing.RowFilter = "PricingMethodID <> 0"
                ' Rows with no pricing method keep their PreExisting and Edited values, and the
                ' filter set above leaves them out of SavePricing.
                For Each drvRow As DataRowView In stcCurrentRoom.Pricing
                    drvRow("PreExisting") = 0
                    drvRow("Edited") = 1
                Next
                Me.stcCurrentRoom.Pricing.Table.AcceptChanges()

                Me.WebTemplates.RowFilter = String.Empty
                ' Selected templates get OriginalValue 0, so SaveWebTemplates adds them for this
                ' room, while unselected rows match their OriginalValue of 0 and are skipped.
                For Each drvRow As DataRowView In Me.WebTemplates
                    drvRow("OriginalValue") = 0
                Next
                Me.WebTemplates.Table.AcceptChanges()

            End If

            'save child objects

            SaveChildren.Calculations(Me)
            ' The child lists are saved only after the main record, so an added room's new ID from
            ' NextCounter is already in Me.ID for every parent reference.
            SaveChildren.Rooms(Me)
            SaveChildren.Images(Me)
            SaveChildren.Features(Me)
            SaveChildren.UserDefinedFields(Me)
            ' The private helpers below all run on Me.dac, the component created at the top of
            ' Save.
            Me.SaveAttachments()
            Me.SaveDrawings()

            Me.SaveExcludedResources()
            Me.SaveSetupTypes()
            Me.SavePricing()
            Me.SaveWebTemplates()

            ' The prompt appears only for an inactive room, and only for a user with Links access,
            ' or with AcademicUnitLinks access when the room is academic.
            If Not Me.Active Then
                If Variables.TELLERAUser.SecurityAccess(SecurityProcess.Links) OrElse (Me.Academic AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.AcademicUnitLinks)) Then
                    ' The message lists extra places by license and settings. With the academic
                    ' license on an academic room and a web user limit above 0, it reads "...on
                    ' Views, Notification Rules, <academic unit plural>, Web Templates, etc. now
                    ' that it is Inactive?".
                    If MessageBox.Show("Do you want to remove references to this " & Variables.TELLERASettings.RoomTitleSingular & " on Views, Notification Rules, " & IIf(Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.AcademicScheduling) AndAlso Me.Academic, Variables.TELLERASettings.AcademicUnitTitlePlural & ", ", String.Empty) & IIf(Variables.TELLERASettings.WebUserLimit > 0, "Web Templates, etc.", "etc.") & " now that it is Inactive?", "Remove References", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' RemoveReferences uses Me.dac, so it has to run before the dispose below.
                        Me.RemoveReferences()
                    End If
                End If
            End If

            Me.dac.Dispose()
            Me.dac = Nothing
            sqcParameters = Nothing
            drdReader = Nothing

            Return True
        Else
            Me.dac.Dispose()
            Me.dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Deletes the room with the given ID only when no booking, combo room or guest request points
    ''' to it and the user confirms. Returns True after a successful delete. It throws when the
    ''' procedure reports zero, and returns the default False when links exist or the user declines.
    ''' </summary>
    Public Overrides Function Delete(ByVal intRoomID As Integer) As Boolean

        Dim sqcParameters As SqlClient.SqlParameterCollection

        Me.dac = New DataAccessComponent(True)
        sqcParameters = Me.dac.ParameterCollection

        ' Make sure nothing has a link to this room.
        Me.ErrorList.ErrorType = ErrorList.Type.None
        ' Each CheckForRecords call adds a labelled entry to Me.ErrorList when the named table has
        ' rows whose column equals the room ID.
        TELLERA.Common.Globals.Functions.CheckForRecords("tblBooking", "RoomID", CStr(intRoomID), Me.Name, "Booking(s)", Me.ErrorList)
        ' Combo links are counted only in rows whose RoomID is another room. For room 7, a
        ' tblRoomDef row with RoomID 7 and AssociatedRoomID 7 is ignored.
        TELLERA.Common.Globals.Functions.CheckForRecords("tblRoomDef", "AssociatedRoomID", CStr(intRoomID), Me.Name, "Combo " & Variables.TELLERASettings.RoomTitlePlural, Me.ErrorList, "RoomID <> " & CStr(intRoomID))
        TELLERA.Common.Globals.Functions.CheckForRecords("tblWebRequest", "RoomID", CStr(intRoomID), Me.Name, "Guest Request(s)", Me.ErrorList)

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            ' The delete runs only after VerifyDelete returns True for this object's Name.
            If TELLERA.Common.Globals.Messages.VerifyDelete(Me.Name) Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@ID", SqlDbType.Int).Value = intRoomID

                ' A result of 0 from Execute is treated as failure. The component is disposed
                ' before the exception is raised.
                If dac.Execute(Me.StoredProcedure, sqcParameters) = 0 Then
                    Me.dac.Dispose()
                    Me.dac = Nothing
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                End If

                Me.dac.Dispose()
                Me.dac = Nothing
                sqcParameters = Nothing

                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds field errors to ErrorList by walking the schema rows in Columns and matching column
    ''' names. It then checks group components, the descriptions of edited images, attachments and
    ''' drawings, setup capacities and the mailbox license. When any error exists the list is shown
    ''' and the default False is returned; otherwise it returns True.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        Dim dvwAttachments As DataView
        Dim dvwDrawings As DataView
        Dim dvwSetupTypes As DataView

        MyBase.Validated()

        ' Each schema row supplies the column's name, AllowDBNull and ColumnSize. A column that
        ' does not allow nulls is passed as required, and its size is passed as the length limit.
        For Each drwColumn As DataRow In Me.Columns.Rows
            Select Case drwColumn("ColumnName").ToString
                Case "Description"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.Description, Variables.TELLERASettings.RoomTitleSingular & " Name", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                Case "Room"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.Room, Variables.TELLERASettings.RoomTitleSingular & " Code", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                    ' The duplicate test is limited to rows in the same building. Two buildings
                    ' can each have a room coded "101", but one building cannot have two.
                    Functions.CheckForDuplicates("tblRoom", "Room", Me.stcCurrentRoom.Room, "ID", CStr(Me.ID), Me.ErrorList, "BuildingID = " & CStr(Me.stcCurrentRoom.BuildingID))
                ' The RoomType column holds the classification, so the Classification value is
                ' what is checked here.
                Case "RoomType"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.Classification, "Classification", Me.ErrorList)
                Case "BuildingID"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.BuildingID, Variables.TELLERASettings.BuildingTitleSingular, Me.ErrorList)
                Case "FloorID"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.FloorID, "Floor", Me.ErrorList)
                Case "RoomSize"
                    Functions.ValidateFieldNumber(Me.stcCurrentRoom.RoomSize, "Size", 0, 999999, Me.ErrorList)
                Case "AccountID"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.AccountID, "Account", Me.ErrorList)
                Case "SeqNo"
                    Functions.ValidateFieldNumber(Me.stcCurrentRoom.Sequence, "Book Sequence", 0, 999999, Me.ErrorList)
                Case "DefaultSetupTypeID"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.DefaultSetupTypeID, "Setup Type", Me.ErrorList)
                Case "Phone"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.Phone, "Phone", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                Case "URL"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.URL, "URL", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                Case "ExternalReference"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.ExternalReference, "External Reference", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                    ' An empty external reference skips the duplicate test. A non-empty one is
                    ' checked across every room, with no building filter.
                    If Me.stcCurrentRoom.ExternalReference <> String.Empty Then
                        Functions.CheckForDuplicates("tblRoom", "ExternalReference", Me.stcCurrentRoom.ExternalReference, "ID", CStr(Me.ID), Me.ErrorList, ErrorList.Type.None, "External Reference already used.")
                    End If
                Case "HVACZone"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.HVACZone, "HVAC Zone", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                Case "GroupingID"
                    Functions.ValidateFieldComboBox(Me.stcCurrentRoom.RoomType, Variables.TELLERASettings.RoomTitleSingular & " Type", Me.ErrorList)
                Case "Notes"
                    Functions.ValidateFieldString(Me.stcCurrentRoom.Notes, "Notes", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)

                Case "ConfirmationNotes"
                    Functions.ValidateFieldString(Me.ConfirmationNotes, "Confirmation Notes", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)
                Case "Alert"
                    Functions.ValidateFieldString(Me.Alert, "Alert", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"), Me.ErrorList)

                Case "CalendaringTBDRoomDescription"
                    ' Required is tied to CalendaringTBDRoom instead of AllowDBNull, so the
                    ' description is mandatory only while the flag is True.
                    Functions.ValidateFieldString(Me.CalendaringTBDRoomDescription, "TBD Description", Me.CalendaringTBDRoom, drwColumn("ColumnSize"), Me.ErrorList)
            End Select

            Me.SetSelectedField(drwColumn("ColumnName"))
        Next

        'Room Components can not be empty.
        If Me.Classification = RoomClassification.Group Then
            Dim compview As New DataView(Me.Components.Table.Copy)
            compview.RowFilter = "Selected <> 0"
            If compview.Count = 0 Then
                Me.ErrorList.Add(Variables.TELLERASettings.RoomTitleSingular & " Components are required.")
            End If
        End If

        '16.	Required fields for images
        '    a.	Description must be completed
        Dim dvImages As DataView = New DataView(stcCurrentRoom.Images.Table.Copy)
        ' Only rows the user edited are checked, again on a table copy so the shared view's filter
        ' is untouched.
        dvImages.RowFilter = "Edited = 1"
        For Each drwImage As DataRowView In dvImages
            ' Scans the image schema for the Description row and stops at the first match. If no
            ' such row exists, nothing is checked.
            For Each drwColumn As DataRow In dtbImageColumns.Rows
                If drwColumn("ColumnName") = "Description" Then
                    Functions.ValidateFieldString(Functions.Nz(drwImage("Description"), String.Empty), "Image Description", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"))
                    Exit For
                End If
            Next
        Next

        ' Attachments are checked the same way against their own schema rows.
        dvwAttachments = New DataView(Me.stcCurrentRoom.Attachments.Table.Copy)
        dvwAttachments.RowFilter = "Edited = 1"
        For Each drwAttachment As DataRowView In dvwAttachments
            For Each drwColumn As DataRow In Me.dtbAttachmentColumns.Rows
                If drwColumn("ColumnName") = "Description" Then
                    Functions.ValidateFieldString(Functions.Nz(drwAttachment("Description"), String.Empty), "Attachment Description", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"))
                    Exit For
                End If
            Next
        Next

        ' Drawings are checked the same way against the drawing schema rows.
        dvwDrawings = New DataView(Me.stcCurrentRoom.Drawings.Table.Copy)
        dvwDrawings.RowFilter = "Edited = 1"
        For Each drwDrawing As DataRowView In dvwDrawings
            For Each drwColumn As DataRow In Me.dtbDrawingColumns.Rows
                If drwColumn("ColumnName") = "Description" Then
                    Functions.ValidateFieldString(Functions.Nz(drwDrawing("Description"), String.Empty), "Drawing Description", Not drwColumn("AllowDBNull"), drwColumn("ColumnSize"))
                    Exit For
                End If
            Next
        Next

        dvwSetupTypes = New DataView(Me.stcCurrentRoom.SetupTypes.Table.Copy)
        dvwSetupTypes.RowFilter = "Edited = 1"
        For Each drwSetupType As DataRowView In dvwSetupTypes
            ' Only setup types in use are compared. Min 50 with Max 40 adds the error, while Min
            ' 40 with Max 40 passes. Exit For keeps the message to one entry however many rows
            ' fail.
            If CBool(drwSetupType("In Use")) AndAlso drwSetupType("Min Capacity") > drwSetupType("Max Capacity") Then
                Me.ErrorList.Add("Min Capacity must be less than Max Capacity.")
                Exit For
            End If
        Next
        'Exchange
        If DataAccessComponent.PatchNumber >= 201705160 AndAlso Variables.TELLERASettings.ExchangeRoomSyncLimit > 0 Then
            ' Collects the filled slots in order and skips blanks. For example, slots 1 and 3
            ' filled give a two-item list.
            Dim mailboxes As New List(Of String)

            If Not String.IsNullOrEmpty(Me.ExchangeRoomMailbox1) Then
                mailboxes.Add(Me.ExchangeRoomMailbox1)
            End If
            If Not String.IsNullOrEmpty(Me.ExchangeRoomMailbox2) Then
                mailboxes.Add(Me.ExchangeRoomMailbox2)
            End If
            If Not String.IsNullOrEmpty(Me.ExchangeRoomMailbox3) Then
                mailboxes.Add(Me.ExchangeRoomMailbox3)
            End If
            If Not String.IsNullOrEmpty(Me.ExchangeRoomMailbox4) Then
                mailboxes.Add(Me.ExchangeRoomMailbox4)
            End If
            If Not String.IsNullOrEmpty(Me.ExchangeRoomMailbox5) Then
                mailboxes.Add(Me.ExchangeRoomMailbox5)
            End If

            If mailboxes.Count > 0 Then
                ' The license query runs on its own component rather than Me.dac.
                Dim lic_dac As DataAccessComponent = New DataAccessComponent()
                Dim lic_params As SqlParameterCollection = lic_dac.ParameterCollection
                Dim drdrCheck As DataTableReader
                Dim OKToAdd As Boolean

                With lic_params
                    .Add("@LicenseLimit", SqlDbType.Int).Value = Variables.TELLERASettings.ExchangeRoomSyncLimit
                    .Add("@ItemID", SqlDbType.Int).Value = Me.ID
                    .Add("@ParentTypeID", SqlDbType.Int).Value = ParentType.Room
                    ' The mailbox names go to the procedure as one XML value, built with
                    ' "Mailboxes" as the root name.
                    .Add("@ExchangeRoomList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetValuesXML(mailboxes, "Mailboxes")
                End With

                drdrCheck = lic_dac.ExecuteReader("tellera_CFG_ExchangeRoomSync_LicenseCheck", lic_params)

                ' If no row comes back, OKToAdd keeps its default of False, which leads to the
                ' error below unless the license exemption applies.
                If drdrCheck.Read Then
                    OKToAdd = drdrCheck("OKToAdd")
                End If

                drdrCheck.Close()
                drdrCheck = Nothing

                ' exclude Scheduler Plus
                If Not OKToAdd AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.PlusSchedulerWithValues) Then
                    Me.ErrorList.Add("Cannot add Exchange Room Mailbox. You will exceed your license of " & Variables.TELLERASettings.ExchangeRoomSyncLimit & " Exchange Room Mailboxes.")
                End If

            End If
        End If

        '  display validation errors

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Writes each edited attachment row through one procedure, choosing the action from
    ''' PreExisting and whether a file is present. A new row with a file becomes Add. A stored row
    ''' with no file becomes Delete. A stored row with a file becomes Edit. A new row without a file
    ''' is skipped.
    ''' </summary>
    Private Sub SaveAttachments()

        Dim sqcParameters As SqlClient.SqlParameterCollection
        Dim drvAttachments As DataRowView

        ' Validate and save the Attachment list.
        sqcParameters = Me.dac.ParameterCollection()

        ' This filter is set on the shared view and stays on it after the save.
        Me.stcCurrentRoom.Attachments.RowFilter = "Edited = 1"

        For Each drvAttachments In Me.stcCurrentRoom.Attachments
            sqcParameters.Clear()
            ' Nz maps DBNull to Nothing, so a null StoredFile counts as "no file" in both tests.
            If drvAttachments("PreExisting") = 0 AndAlso Not Functions.Nz(drvAttachments("StoredFile"), Nothing) Is Nothing Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@ParentType", SqlDbType.Int).Value = ParentType.Room
                sqcParameters.Add("@ParentID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@Description", SqlDbType.NVarChar).Value = drvAttachments("Description")
                sqcParameters.Add("@Notes", SqlDbType.NVarChar).Value = drvAttachments("Notes")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                sqcParameters.Add("@StoredFile", SqlDbType.VarBinary).Value = drvAttachments("StoredFile")
                sqcParameters.Add("@FileName", SqlDbType.NVarChar).Value = drvAttachments("File Name")
            ElseIf drvAttachments("PreExisting") <> 0 AndAlso Functions.Nz(drvAttachments("StoredFile"), Nothing) Is Nothing Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@AttachmentID", SqlDbType.Int).Value = drvAttachments("ID")
            ElseIf drvAttachments("PreExisting") <> 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Edit
                sqcParameters.Add("@ParentType", SqlDbType.Int).Value = ParentType.Room
                sqcParameters.Add("@ParentID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@AttachmentID", SqlDbType.Int).Value = drvAttachments("ID")
                sqcParameters.Add("@Description", SqlDbType.NVarChar).Value = drvAttachments("Description")
                sqcParameters.Add("@Notes", SqlDbType.NVarChar).Value = drvAttachments("Notes")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                sqcParameters.Add("@StoredFile", SqlDbType.VarBinary).Value = drvAttachments("StoredFile")
                sqcParameters.Add("@FileName", SqlDbType.NVarChar).Value = drvAttachments("File Name")
            End If

            ' The skipped case adds no parameters, so a zero count avoids an empty call.
            If sqcParameters.Count > 0 Then
                dac.Execute("tellera_COM_Edit_Attachments", sqcParameters)
            End If
        Next

        sqcParameters = Nothing
        drvAttachments = Nothing

    End Sub

    ''' <summary>
    ''' Same three-way choice as attachments, but keyed on a non-empty "File Location" string. A
    ''' stored row whose location was cleared is deleted by its ID.
    ''' </summary>
    Private Sub SaveDrawings()

        Dim sqcParameters As SqlClient.SqlParameterCollection
        Dim drvDrawings As DataRowView

        ' Validate and save the Drawings list.
        sqcParameters = Me.dac.ParameterCollection()

        ' Like the attachment filter, this one is left on the shared Drawings view after the save.
        Me.stcCurrentRoom.Drawings.RowFilter = "Edited = 1"

        For Each drvDrawings In Me.stcCurrentRoom.Drawings
            sqcParameters.Clear()
            ' Nz turns a null location into an empty string, so null and "" are treated the same.
            If drvDrawings("PreExisting") = 0 AndAlso Not Functions.Nz(drvDrawings("File Location"), String.Empty) = String.Empty Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@ParentType", SqlDbType.Int).Value = ParentType.Room
                sqcParameters.Add("@ParentID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@Description", SqlDbType.NVarChar).Value = drvDrawings("Description")
                sqcParameters.Add("@FileLocation", SqlDbType.NVarChar).Value = drvDrawings("File Location")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ElseIf drvDrawings("PreExisting") <> 0 AndAlso Functions.Nz(drvDrawings("File Location"), String.Empty) = String.Empty Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@ID", SqlDbType.Int).Value = drvDrawings("ID")
            ElseIf drvDrawings("PreExisting") <> 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
                sqcParameters.Add("@ID", SqlDbType.Int).Value = drvDrawings("ID")
                sqcParameters.Add("@Description", SqlDbType.NVarChar).Value = drvDrawings("Description")
                sqcParameters.Add("@FileLocation", SqlDbType.NVarChar).Value = drvDrawings("File Location")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            End If

            If sqcParameters.Count > 0 Then
                dac.Execute("tellera_COM_Edit_Drawings", sqcParameters)
            End If
        Next

        sqcParameters = Nothing
        drvDrawings = Nothing

    End Sub

    ''' <summary>
    ''' Writes only the resources whose selection changed. Each changed row becomes an Add when
    ''' Selected = 1 and a Delete otherwise. For example, OriginalValue 1 with Selected 0 deletes
    ''' the exclusion.
    ''' </summary>
    Private Sub SaveExcludedResources()

        Dim drvResources As DataRowView
        Dim sqcParameters As SqlClient.SqlParameterCollection

        ' The filter is left on the shared view. Rows whose Selected value equals OriginalValue
        ' are never sent.
        Me.stcCurrentRoom.ExcludedResources.RowFilter = "OriginalValue <> Selected"
        sqcParameters = Me.dac.ParameterCollection()

        For Each drvResources In Me.stcCurrentRoom.ExcludedResources
            sqcParameters.Clear()
            If drvResources("Selected") = 1 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@ResourceID", SqlDbType.Int).Value = drvResources("ID")
            Else
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@ResourceID", SqlDbType.Int).Value = drvResources("ID")
            End If

            dac.Execute("tellera_CFG_Room_Edit_ExcludedResources", sqcParameters)
        Next

        sqcParameters = Nothing
        drvResources = Nothing

    End Sub

    ''' <summary>
    ''' Writes each edited pricing row as Add, Delete or Edit, depending on PreExisting and
    ''' PricingMethodID. Discount is a percentage in the grid and is sent as a fraction. For
    ''' example, 15 becomes 0.15.
    ''' </summary>
    Private Sub SavePricing()

        Dim dvwPricing As DataView
        Dim drvPricing As DataRowView
        Dim sqcParameters As SqlClient.SqlParameterCollection

        ' A second view over the same table, with the same filter, sort and row-state filter, lets
        ' the Edited test be added without changing the caller's view. A copy's "PricingMethodID
        ' <> 0" filter is carried over this way.
        dvwPricing = New DataView(Me.stcCurrentRoom.Pricing.Table, Me.stcCurrentRoom.Pricing.RowFilter, Me.stcCurrentRoom.Pricing.Sort, Me.stcCurrentRoom.Pricing.RowStateFilter)

        ' With no existing filter the test is "Edited <> 0". Otherwise it becomes, for example,
        ' "PricingMethodID <> 0 AND Edited <> 0".
        If dvwPricing.RowFilter Is Nothing OrElse dvwPricing.RowFilter.Length = 0 Then
            dvwPricing.RowFilter = "Edited <> 0"
        Else
            dvwPricing.RowFilter = dvwPricing.RowFilter & " AND Edited <> 0"
        End If

        sqcParameters = Me.dac.ParameterCollection()

        For Each drvPricing In dvwPricing

            sqcParameters.Clear()

            ' And, not AndAlso, evaluates both comparisons. A new row with a method is added, and
            ' a stored row whose method was cleared to 0 is deleted. Any row matching neither test
            ' goes to the Edit branch.
            If drvPricing("PreExisting") = 0 And drvPricing("PricingMethodID") <> 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@Price", SqlDbType.Money).Value = drvPricing("Price")
                sqcParameters.Add("@PricingMethodID", SqlDbType.Int).Value = drvPricing("PricingMethodID")
                sqcParameters.Add("@MinimumCharge", SqlDbType.Money).Value = drvPricing("Min. Charge")
                ' The Add branch sends RateScheduleID as @RateID, which the Edit branch does not
                ' send.
                sqcParameters.Add("@RateID", SqlDbType.Int).Value = drvPricing("RateScheduleID")
                sqcParameters.Add("@DiscountPercent", SqlDbType.Real).Value = drvPricing("Discount") / 100
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                sqcParameters.Add("@MaxCharge", SqlDbType.Money).Value = drvPricing("Max. Charge")
                sqcParameters.Add("@FlatAmount", SqlDbType.Money).Value = drvPricing("Flat Price")
                sqcParameters.Add("@HalfDayPrice", SqlDbType.Money).Value = drvPricing("Half Day Price")
                sqcParameters.Add("@FullDayPrice", SqlDbType.Money).Value = drvPricing("Full Day Price")
                sqcParameters.Add("@Hours", SqlDbType.Money).Value = drvPricing("Hours")

            ElseIf drvPricing("PreExisting") <> 0 And drvPricing("PricingMethodID") = 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@RoomPricingID", SqlDbType.Int).Value = drvPricing("RoomPricingID")
            Else
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
                sqcParameters.Add("@RoomPricingID", SqlDbType.Int).Value = drvPricing("RoomPricingID")
                sqcParameters.Add("@Price", SqlDbType.Money).Value = drvPricing("Price")
                sqcParameters.Add("@PricingMethodID", SqlDbType.Int).Value = drvPricing("PricingMethodID")
                sqcParameters.Add("@MinimumCharge", SqlDbType.Money).Value = drvPricing("Min. Charge")
                sqcParameters.Add("@DiscountPercent", SqlDbType.Real).Value = drvPricing("Discount") / 100
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                sqcParameters.Add("@MaxCharge", SqlDbType.Money).Value = drvPricing("Max. Charge")
                sqcParameters.Add("@FlatAmount", SqlDbType.Money).Value = drvPricing("Flat Price")
                sqcParameters.Add("@HalfDayPrice", SqlDbType.Money).Value = drvPricing("Half Day Price")
                sqcParameters.Add("@FullDayPrice", SqlDbType.Money).Value = drvPricing("Full Day Price")
                sqcParameters.Add("@Hours", SqlDbType.Money).Value = drvPricing("Hours")
            End If

            dac.Execute("tellera_CFG_Room_Edit_Pricing", sqcParameters)

        Next

        dvwPricing.Dispose()
        dvwPricing = Nothing
        sqcParameters = Nothing
        drvPricing = Nothing

    End Sub

    ''' <summary>
    ''' Writes each edited setup-type row. A new row in use is added, and a stored row no longer in
    ''' use is deleted. Any other row is sent as an Edit with its minimum and maximum capacity.
    ''' </summary>
    Private Sub SaveSetupTypes()

        Dim dvwSetupTypes As DataView
        Dim drvSetupTypes As DataRowView
        Dim sqcParameters As SqlClient.SqlParameterCollection

        ' A separate view over the same table with the same filter, sort and row-state filter, so
        ' adding the Edited test leaves the shared SetupTypes view unchanged.
        dvwSetupTypes = New DataView(Me.stcCurrentRoom.SetupTypes.Table, Me.stcCurrentRoom.SetupTypes.RowFilter, Me.stcCurrentRoom.SetupTypes.Sort, Me.stcCurrentRoom.SetupTypes.RowStateFilter)

        If dvwSetupTypes.RowFilter Is Nothing OrElse dvwSetupTypes.RowFilter.Length = 0 Then
            dvwSetupTypes.RowFilter = "Edited <> 0"
        Else
            dvwSetupTypes.RowFilter = dvwSetupTypes.RowFilter & " AND Edited <> 0"
        End If

        sqcParameters = Me.dac.ParameterCollection()

        For Each drvSetupTypes In dvwSetupTypes

            sqcParameters.Clear()

            If drvSetupTypes("PreExisting") = 0 And drvSetupTypes("In Use") <> 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@SetupTypeID", SqlDbType.Int).Value = drvSetupTypes("SetupTypeID")
                sqcParameters.Add("@MinCapacity", SqlDbType.Int).Value = drvSetupTypes("Min Capacity")
                sqcParameters.Add("@Capacity", SqlDbType.Int).Value = drvSetupTypes("Max Capacity")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            ElseIf drvSetupTypes("PreExisting") <> 0 And drvSetupTypes("In Use") = 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@SetupTypeID", SqlDbType.Int).Value = drvSetupTypes("SetupTypeID")
            Else
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@SetupTypeID", SqlDbType.Int).Value = drvSetupTypes("SetupTypeID")
                sqcParameters.Add("@MinCapacity", SqlDbType.Int).Value = drvSetupTypes("Min Capacity")
                sqcParameters.Add("@Capacity", SqlDbType.Int).Value = drvSetupTypes("Max Capacity")
                sqcParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            End If

            dac.Execute("tellera_CFG_Room_Edit_SetupTypes", sqcParameters)

        Next

        dvwSetupTypes.Dispose()
        dvwSetupTypes = Nothing
        sqcParameters = Nothing
        drvSetupTypes = Nothing

    End Sub

    Private Sub SaveWebTemplates()

        Dim drvTemplate As DataRowView
        Dim sqcParameters As SqlClient.SqlParameterCollection

        ' The filter stays on WebTemplates after the save.
        Me.WebTemplates.RowFilter = "OriginalValue <> Selected"
        sqcParameters = Me.dac.ParameterCollection()

        For Each drvTemplate In Me.WebTemplates
            sqcParameters.Clear()
            If drvTemplate("Selected") <> 0 Then
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@TemplateID", SqlDbType.Int).Value = drvTemplate("ID")
                sqcParameters.Add("@RecordType", SqlDbType.Int).Value = drvTemplate("Selected")
            Else
                sqcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID
                sqcParameters.Add("@TemplateID", SqlDbType.Int).Value = drvTemplate("ID")
            End If

            dac.Execute("tellera_CFG_Edit_Room_WebTemplates", sqcParameters)
        Next

        sqcParameters = Nothing

    End Sub

    ''' <summary>
    ''' Runs one procedure call with the room ID. It uses Me.dac, so it works only while Save holds
    ''' the component, before the dispose.
    ''' </summary>
    Private Sub RemoveReferences()

        Dim sqcParameters As SqlClient.SqlParameterCollection

        sqcParameters = Me.dac.ParameterCollection()

        sqcParameters.Add("@RoomID", SqlDbType.Int).Value = Me.ID

        dac.Execute("tellera_CFG_Room_RemoveReferences", sqcParameters)

        sqcParameters = Nothing

    End Sub
#End Region
    
#Region " Structures "
    ''' <summary>
    ''' Value type behind the properties. Classification is typed as the RoomClassification enum
    ''' while its property exposes an Integer, so values pass through implicit conversion. A Room
    ''' built in images-and-pricing mode has Nothing in every string and DataView member until Load
    ''' runs.
    ''' </summary>
    Private Structure stcRoom
        Dim Room As String
        Dim Description As String
        Dim BuildingID As Integer
        Dim DefaultSetupTypeID As Integer
        Dim RoomType As Integer
        Dim AccountID As Integer
        Dim SetupHours As Double
        Dim TeardownHours As Double
        Dim Notes As String
        Dim DisplayOnWeb As Boolean
        Dim Phone As String
        Dim AllowWebRequest As Boolean
        Dim FloorID As Integer
        Dim Classification As TELLERA.Common.Constants.RoomClassification
        Dim Quantity As Integer
        Dim RoomSize As Integer
        Dim InventoryPoolID As Integer
        Dim URL As String
        Dim ExternalReference As String
        Dim HVACZone As String
        Dim ImageFileName As String
        Dim Sequence As Integer
        Dim RoomCards As Integer
        Dim Academic As Boolean
        Dim HideGroup As Boolean

        Dim BookingsExist As Boolean
        Dim IsComponent As Boolean

        ''' <summary>
        ''' Holds the building's time zone ID as read from the TimeZoneID column, exposed as
        ''' BuildingTimeZoneID.
        ''' </summary>
        Dim BuildingTimeZone As Integer

        Dim Calculations As DataView
        Dim Components As DataView
        Dim Features As DataView
        Dim ExcludedResources As DataView
        Dim SetupTypes As DataView
        Dim Pricing As DataView
        Dim Attachments As DataView
        Dim Images As DataView
        Dim Users As DataView
        Dim Drawings As DataView
        Dim UDFs As DataView

        ''' <summary>
        ''' Loaded from PromptForBillingReference and sent as a Bit parameter.
        ''' </summary>
        Dim PromptForBillingReference As Boolean

    End Structure
#End Region
    
End Class
