' Keeps one notification rule's settings in memory, reads them from and writes them to the
' database through the stored procedure given to the base constructor, and checks them before
' saving. Load fills the scalar values from a single reader row and then fetches each related list
' as a DataView. Save writes the parent row, takes the new ID on create, and then writes each
' related list against that ID. Validated depends on the Columns schema that Load sets, and the
' change-based child saves rely on each view row's OriginalValue and Selected columns. Setting
' Copy makes Save treat every selected child row as new.
#Region "Imports"

Imports System.Xml
Imports TELLERA.Common
Imports TELLERA.Common.Globals

#End Region

''' <summary>
''' Scalar rule data and the related lists live in one private structure, while the remaining
''' settings are held in backing fields beside their properties.
''' </summary>
Public Class NotificationRule

    Inherits Common.BaseObjects.TELLERAObject

    'local structure used to contain Notification Rule data
    Private Structure stcNotificationRule

        Public Description As String
        ''' <summary>
        ''' The constructor forces this to Rooms when the license lacks Asset Management, and Save
        ''' does the same if it is still Unspecified at save time.
        ''' </summary>
        Public NotificationType As Constants.NotificationType
        ''' <summary>
        ''' Save sends this only for Asset_Booking rules, and Load passes it when fetching the
        ''' Resources and States lists.
        ''' </summary>
        Public CategoryID As Integer
        ''' <summary>
        ''' Read from and written to the ResourceGroupingID column, and like CategoryID it is sent
        ''' only for Asset_Booking rules.
        ''' </summary>
        Public CategoryGroupID As Integer
        Public DaySensitivity As Integer

        Public EmailSubjectLine As String
        ''' <summary>
        ''' Only Load sets this, and the NotificationsExist property exposes it read-only.
        ''' </summary>
        Public NotificationsExist As Boolean
        Public EmailFrom As String

        'Collections to hold associated objects
        Public Rooms As DataView
        ''' <summary>
        ''' Users, Statuses, Rooms, Resources and States rows carry ID, Selected and OriginalValue
        ''' columns, which the change-based save routines compare to decide what to add or delete.
        ''' </summary>
        Public Users As DataView
        Public Statuses As DataView
        Public EventTypes As DataView
        ''' <summary>
        ''' Triggers, Sources and EmailAddresses are not saved row by row. Their whole current
        ''' content is sent as one XML list.
        ''' </summary>
        Public Triggers As DataView
        Public EmailAddresses As DataView
        Public Sources As DataView

        ''' <summary>
        ''' The constructor creates Resources and States with the arguments -1 and 0, so these two
        ''' views exist before Load runs, for example when a new rule is being built.
        ''' </summary>
        Public Resources As DataView
        Public States As DataView


    End Structure

    'objects declared at module level so they don't go out of scope
    Private stcCurrentNotificationRule As stcNotificationRule
    ''' <summary>
    ''' Load, Save and Delete each assign a new component here and dispose of it before returning
    ''' normally. The child save routines use their own local components.
    ''' </summary>
    Private dac As DataAccessComponent

    'flags used for copy, and for locking category's new booking rules
    Private blnCopy As Boolean
    ''' <summary>
    ''' The constructor, Load, Save and Delete never read this flag; only the LockNewBookingRules
    ''' property reads and sets it.
    ''' </summary>
    Private blnLockNewBookingRules As Boolean

    Public Sub New()

        'call parent constructor to set the object name
        MyBase.New("Notification Rule", "tellera_CFG_NotificationRule_Edit")
        ' Filling Resources and States here means a rule that is never loaded still has views that
        ' SaveResources and SaveStates can filter.
        stcCurrentNotificationRule.Resources = List.NotificationRuleResources(-1, 0)
        stcCurrentNotificationRule.States = List.NotificationRuleStates(-1, 0)

        MyBase.Active = True
        ' Load keeps this default unless the database row holds a nonzero UDFParentType.
        Me.UDFParentType = Constants.ParentType.NotificationRule
        ' Holds -1 until Load replaces it with the stored value.
        Me.SetupTypeID = -1

        'if licecnse doesn't include Asset Management, always go with Rooms, without prompting
        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AssetManagement) Then
            stcCurrentNotificationRule.NotificationType = Constants.NotificationType.Rooms
        End If

    End Sub


#Region "Load"

    ''' <summary>
    ''' Runs the edit procedure in Load mode for one ID, copies the single row into the structure
    ''' and the backing fields, then fetches every related list for the same ID. If no row comes
    ''' back, ID and the scalars stay as they were, but the lists are still fetched with the current
    ''' ID.
    ''' </summary>
    Public Overrides Sub Load(ByVal intNotificationRuleID As Integer)

        'instantiate data access component
        dac = New DataAccessComponent

        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()
        cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
        cmdParameters.Add("@ID", SqlDbType.Int).Value = intNotificationRuleID

        'retrieve DataReader And Columns collection
        Dim drNotificationRule As DataTableReader = dac.ExecuteReader(StoredProcedure, cmdParameters)

        ' The schema fetched here fills the base Columns table, which Validated walks to find each
        ' column's nullability and size.
        Columns = dac.GetSchemaTable(StoredProcedure, cmdParameters)

        'populate model with data
        If drNotificationRule.Read Then

            ' Most columns are converted with CInt, CStr or CBool directly, so a DBNull in any of
            ' them would make the conversion throw. Only EmailSubjectLine and EmailFrom go through
            ' Nz and fall back to an empty string.
            ID = CInt(drNotificationRule("ID"))
            stcCurrentNotificationRule.Description = CStr(drNotificationRule("Description"))
            stcCurrentNotificationRule.NotificationType = CInt(drNotificationRule("NotificationType"))
            stcCurrentNotificationRule.CategoryID = CInt(drNotificationRule("CategoryID"))
            stcCurrentNotificationRule.CategoryGroupID = CInt(drNotificationRule("ResourceGroupingID"))
            stcCurrentNotificationRule.DaySensitivity = CInt(drNotificationRule("DaySensitivity"))
            stcCurrentNotificationRule.EmailSubjectLine = CStr(Nz(drNotificationRule("EmailSubjectLine"), String.Empty))
            stcCurrentNotificationRule.EmailFrom = CStr(Nz(drNotificationRule("EmailFrom"), String.Empty))
            Me.EmailFormat = CInt(drNotificationRule("EmailFormat"))

            ' A zero UDFParentType in the row leaves the NotificationRule default set by the
            ' constructor in place.
            If drNotificationRule("UDFParentType") <> 0 Then Me.UDFParentType = CInt(drNotificationRule("UDFParentType"))
            Me.UDFID = CInt(drNotificationRule("UDFID"))
            Me.UDFValue = CInt(drNotificationRule("UDFValue"))

            Me.SetupTypeID = CInt(drNotificationRule("SetupTypeID"))

            Me.EventCoordinatorEmail = CBool(drNotificationRule("EventCoordinatorEmail"))
            Me.EventCoordinatorDashboard = CBool(drNotificationRule("EventCoordinatorDashboard"))
            Me.WebUserEmail = CBool(drNotificationRule("WebUserEmail"))
            Me.SensitivityType = CInt(drNotificationRule("SensitivityType"))
            Me.BookingStartTime = CInt(drNotificationRule("BookingStartTime"))
            Me.GroupPolicy = CBool(drNotificationRule("GroupPolicy"))
            Me.FirstContactEmail = CBool(drNotificationRule("FirstContactEmail"))
            Me.GroupContactEmail = CBool(drNotificationRule("GroupContactEmail"))
            Me.VisitorCheckIn = CBool(drNotificationRule("VisitorCheckIn"))

            'common properties
            MyBase.Active = CBool(drNotificationRule("Active"))
            MyBase.DateAdded = CStr(drNotificationRule("DateAdded"))
            MyBase.AddedBy = CStr(drNotificationRule("AddedBy"))
            MyBase.DateChanged = CStr(drNotificationRule("DateChanged"))
            MyBase.ChangedBy = CStr(drNotificationRule("ChangedBy"))
            ' ChangeCounter is sent back with Save so the procedure can refuse an update if the
            ' record changed in between.
            MyBase.ChangeCounter = CInt(drNotificationRule("ChangeCounter"))

            stcCurrentNotificationRule.NotificationsExist = CBool(drNotificationRule("NotificationsExist"))

            Me.NotificationsExistSpecificUsers = CBool(drNotificationRule("NotificationsExistSpecificUsers"))

        End If

        'close reader
        drNotificationRule.Close()

        'get collections
        stcCurrentNotificationRule.Rooms = List.Rooms(Constants.RoomParentType.NotificationRule, ID, 0, Variables.TELLERAUser.ID)
        ' Each list is fetched after the reader is closed, and each is keyed by the ID just read.
        stcCurrentNotificationRule.Users = List.Users(Constants.UserParentType.NotificationRule, ID)
        stcCurrentNotificationRule.Statuses = List.Statuses(Constants.StatusParentType.NotificationRule, ID)
        stcCurrentNotificationRule.EventTypes = List.EventTypes(Constants.EventTypeParentType.NotificationRule, ID)
        stcCurrentNotificationRule.Triggers = List.NotificationRuleTriggers(ID)
        stcCurrentNotificationRule.Sources = List.NotificationRuleSources(ID)
        stcCurrentNotificationRule.EmailAddresses = List.NotificationRuleEmailAddresses(ID)
        ' Resources and States are filtered by the CategoryID loaded above, so they must be
        ' fetched after the scalar read.
        stcCurrentNotificationRule.Resources = List.NotificationRuleResources(ID, Me.CategoryID)
        stcCurrentNotificationRule.States = List.NotificationRuleStates(ID, CategoryID)

        'clean up
        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drNotificationRule = Nothing

    End Sub


#End Region


#Region "Save"

    ''' <summary>
    ''' Returns True after the parent row and all applicable child lists are written. If Validated
    ''' fails, it disposes of the component and falls through, returning False by default. A failed
    ''' concurrency check throws instead of returning.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        'instantiate data access component
        dac = New DataAccessComponent(True)

        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        ' Validated shows any errors itself, so on failure this method only cleans up.
        If Me.Validated Then

            'Save Parent
            Dim intEditType As Constants.EditType

            ' ID 0 marks a rule not yet in the database, so the procedure is asked to create it.
            ' Any other ID is updated.
            If ID = 0 Then
                intEditType = Constants.EditType.Create
            Else
                'call edit stored proc
                intEditType = Constants.EditType.Update
            End If

            'if licecnse doesn't include Asset Management, always go with Rooms, without prompting
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AssetManagement) Then
                ' Without the Asset Management license the user is never asked for a type, so an
                ' Unspecified rule is saved as a Rooms rule.
                If stcCurrentNotificationRule.NotificationType = Constants.NotificationType.Unspecified Then
                    stcCurrentNotificationRule.NotificationType = Constants.NotificationType.Rooms
                End If
            End If

            cmdParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmdParameters.Add("@ID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentNotificationRule.Description
            cmdParameters.Add("@NotificationType", SqlDbType.Int).Value = stcCurrentNotificationRule.NotificationType
            ' Category and grouping are sent only for Asset_Booking, and the UDF pair only for
            ' UDF_Parent. For other types these parameters are left out of the call altogether.
            If stcCurrentNotificationRule.NotificationType = Constants.NotificationType.Asset_Booking Then
                cmdParameters.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentNotificationRule.CategoryID
                cmdParameters.Add("@ResourceGroupingID", SqlDbType.Int).Value = stcCurrentNotificationRule.CategoryGroupID
            End If
            If stcCurrentNotificationRule.NotificationType = Constants.NotificationType.UDF_Parent Then
                cmdParameters.Add("@UDFID", SqlDbType.Int).Value = Me.UDFID
                cmdParameters.Add("@UDFValue", SqlDbType.Int).Value = Me.UDFValue
            End If
            cmdParameters.Add("@DaySensitivity", SqlDbType.Int).Value = stcCurrentNotificationRule.DaySensitivity
            cmdParameters.Add("@EmailSubjectLine", SqlDbType.NVarChar).Value = stcCurrentNotificationRule.EmailSubjectLine
            cmdParameters.Add("@EmailFrom", SqlDbType.NVarChar).Value = stcCurrentNotificationRule.EmailFrom
            cmdParameters.Add("@EmailFormat", SqlDbType.Int).Value = Me.EmailFormat
            cmdParameters.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
            ' The current user's name is sent as the editor, and the ChangeCounter from Load lets
            ' the procedure detect a concurrent edit.
            cmdParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            cmdParameters.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            cmdParameters.Add("@SetupTypeID", SqlDbType.Int).Value = Me.SetupTypeID
            cmdParameters.Add("@EventCoordinatorEmail", SqlDbType.Bit).Value = Me.EventCoordinatorEmail
            cmdParameters.Add("@EventCoordinatorDashboard", SqlDbType.Bit).Value = Me.EventCoordinatorDashboard
            cmdParameters.Add("@WebUserEmail", SqlDbType.Bit).Value = Me.WebUserEmail
            cmdParameters.Add("@SensitivityType", SqlDbType.Int).Value = Me.SensitivityType
            cmdParameters.Add("@BookingStartTime", SqlDbType.Int).Value = Me.BookingStartTime
            cmdParameters.Add("@GroupPolicy", SqlDbType.Bit).Value = Me.GroupPolicy
            cmdParameters.Add("@FirstContactEmail", SqlDbType.Bit).Value = Me.FirstContactEmail
            cmdParameters.Add("@GroupContactEmail", SqlDbType.Bit).Value = Me.GroupContactEmail
            cmdParameters.Add("@VisitorCheckIn", SqlDbType.Bit).Value = Me.VisitorCheckIn

            Dim drNotificationRule As DataTableReader = dac.ExecuteReader(StoredProcedure, cmdParameters)

            'retrieve next counter if record added
            'should only return 0 if in multi-user situation another user has deleted this record
            Dim intSuccess As Integer
            ' On create the procedure returns the new key in NextCounter, and ID takes it so that
            ' every child save below is written against the new rule. CInt of a True comparison is
            ' -1 in VB, so a NextCounter of 57 gives ID 57 and intSuccess -1, while 0 gives
            ' intSuccess 0.
            If intEditType = Constants.EditType.Create Then
                If drNotificationRule.Read Then
                    ID = CInt(drNotificationRule("NextCounter"))
                    drNotificationRule.Close()
                    intSuccess = CInt(ID > 0)

                End If
            Else
                ' On update the procedure reports its own Success value. If no row comes back at
                ' all, intSuccess stays 0 and the save is treated as failed.
                If drNotificationRule.Read Then
                    intSuccess = CInt(drNotificationRule("Success"))
                    drNotificationRule.Close()
                End If
            End If
            ' A zero result marks the object invalid and throws the concurrency message, and no
            ' child list is written in that case.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                drNotificationRule.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            'copy mode
            If blnCopy Then
                'clear Filters
                stcCurrentNotificationRule.Rooms.RowFilter = String.Empty
                stcCurrentNotificationRule.Statuses.RowFilter = String.Empty
                stcCurrentNotificationRule.EventTypes.RowFilter = String.Empty
                stcCurrentNotificationRule.Users.RowFilter = String.Empty
                stcCurrentNotificationRule.States.RowFilter = String.Empty
                stcCurrentNotificationRule.Resources.RowFilter = String.Empty

                'All other details left original, marking all details as new
                For Each drvRoom As DataRowView In stcCurrentNotificationRule.Rooms
                    ' With OriginalValue 0, a row with Selected 1 passes the later "OriginalValue
                    ' <> Selected" filter and is created, while a row with Selected 0 is filtered
                    ' out.
                    drvRoom("OriginalValue") = 0
                Next
                For Each drvStatus As DataRowView In stcCurrentNotificationRule.Statuses
                    drvStatus("OriginalValue") = 0
                Next
                For Each drvEventType As DataRowView In stcCurrentNotificationRule.EventTypes
                    drvEventType("OriginalValue") = 0
                Next
                For Each drvUser As DataRowView In stcCurrentNotificationRule.Users
                    drvUser("OriginalValue") = 0
                Next
                For Each drvState As DataRowView In stcCurrentNotificationRule.States
                    drvState("OriginalValue") = 0
                Next
                For Each drvResource As DataRowView In stcCurrentNotificationRule.Resources
                    drvResource("OriginalValue") = 0
                Next

                'accept all changes so original value for each can be used to determine
                'which ones to add to the database
                stcCurrentNotificationRule.Rooms.Table.AcceptChanges()
                stcCurrentNotificationRule.Statuses.Table.AcceptChanges()
                stcCurrentNotificationRule.EventTypes.Table.AcceptChanges()
                stcCurrentNotificationRule.Users.Table.AcceptChanges()


            End If

            'save collections
            SaveChildren.Rooms(Me)
            SaveUsers()
            SaveEmailAddresses()
            SaveResources()
            SaveStates()

            'these children are only shown for non contact booking type, or non ending booking type
            If stcCurrentNotificationRule.NotificationType <> Constants.NotificationType.Contact_Booking AndAlso _
               stcCurrentNotificationRule.NotificationType <> Constants.NotificationType.Ending_Booking Then
                SaveStatuses()
                SaveEventTypes()
                SaveTriggers()
            End If

            ' Sources are skipped only for Contact_Booking, so an Ending_Booking rule still saves
            ' its sources.
            If stcCurrentNotificationRule.NotificationType <> Constants.NotificationType.Contact_Booking Then
                SaveSources()
            End If

            'Clean up
            drNotificationRule = Nothing
            dac.Dispose()
            dac = Nothing
            cmdParameters = Nothing

            Return True

        End If

        dac.Dispose()
        dac = Nothing

    End Function

    'Saves the Notification Rule Statuses
    Private Sub SaveStatuses()
        Dim dac As New DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        'Only add/remove statuses
        stcCurrentNotificationRule.Statuses.RowFilter = "OriginalValue <> Selected"

        'Tell the database to Add / Delete a status assigned to this Notification Rule
        Dim drvStatus As DataRowView
        For Each drvStatus In stcCurrentNotificationRule.Statuses

            cmdParameters.Clear()
            cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@StatusID", SqlDbType.Int).Value = drvStatus("ID")
            ' Any nonzero Selected counts as chosen. For example, OriginalValue 1 with Selected 0
            ' passes the filter and is deleted, and OriginalValue 0 with Selected 1 is created.
            If drvStatus("Selected") <> 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
            Else
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            'Add the status
            dac.Execute("tellera_CFG_NotificationRule_Edit_Statuses", cmdParameters)

        Next

        'Clean up
        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drvStatus = Nothing


    End Sub

    'Saves the Notification Rule EventTypes
    Private Sub SaveEventTypes()
        Dim dac As New DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        'Only add/remove eventTypes
        stcCurrentNotificationRule.EventTypes.RowFilter = "OriginalValue <> Selected"

        'Tell the database to Add / Delete a eventType assigned to this Notification Rule
        Dim drvEventType As DataRowView
        For Each drvEventType In stcCurrentNotificationRule.EventTypes

            cmdParameters.Clear()
            cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = Me.ID
            cmdParameters.Add("@EventTypeID", SqlDbType.Int).Value = drvEventType("ID")
            If drvEventType("Selected") <> 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
            Else
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            'Add the eventType
            dac.Execute("tellera_CFG_NotificationRule_Edit_EventTypes", cmdParameters)

        Next

        'Clean up
        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drvEventType = Nothing


    End Sub

    'Saves the Notification Rule Sources
    Private Sub SaveSources()

        Dim dacSaveSources As New DataAccessComponent
        Dim drSource As DataRow
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dacSaveSources.ParameterCollection()

        'This involves sending an XML document of sources to the database
        'First, build that XML document
        Dim dsSource As New DataSet("Sources")
        Dim dtbSource As DataTable

        ' A DataSet named Sources with a table named Data and an attribute-mapped column makes
        ' GetXml produce Data elements carrying a Source attribute inside a Sources root. An empty
        ' view produces a root with no Data elements.
        dtbSource = dsSource.Tables.Add("Data")
        With dtbSource
            .Columns.Add("Source", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        Dim drvSource As DataRowView
        For Each drvSource In stcCurrentNotificationRule.Sources
            'Create a row, populating with selected sources
            drSource = dtbSource.NewRow
            drSource("Source") = drvSource("Source")
            dtbSource.Rows.Add(drSource)
        Next

        'Save the selected sources
        cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
        cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = Me.ID
        cmdParameters.Add("@SourceList", SqlDbType.Xml).Value = dsSource.GetXml

        dacSaveSources.Execute("tellera_CFG_NotificationRule_Edit_Sources", cmdParameters)

        'Clean up
        dsSource.Dispose()
        dacSaveSources.Dispose()
        dacSaveSources = Nothing
        dsSource = Nothing
        cmdParameters = Nothing
        drSource = Nothing


    End Sub

    'Saves the Notification Rule Triggers
    Private Sub SaveTriggers()

        Dim dacSaveTriggers As New DataAccessComponent
        Dim drTrigger As DataRow
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dacSaveTriggers.ParameterCollection()

        'This involves sending an XML document of triggers to the database
        'First, build that XML document
        Dim dsTrigger As New DataSet("Triggers")
        Dim dtbTrigger As DataTable

        dtbTrigger = dsTrigger.Tables.Add("Data")
        With dtbTrigger
            .Columns.Add("TriggerType", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        Dim drvTrigger As DataRowView
        For Each drvTrigger In stcCurrentNotificationRule.Triggers

            'Create a row, populating with selected triggers
            drTrigger = dtbTrigger.NewRow
            drTrigger("TriggerType") = drvTrigger("TriggerType")
            dtbTrigger.Rows.Add(drTrigger)

        Next

        'Save the selected triggers 
        cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
        cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = Me.ID
        cmdParameters.Add("@TriggerList", SqlDbType.Xml).Value = dsTrigger.GetXml

        dacSaveTriggers.Execute("tellera_CFG_NotificationRule_Edit_Triggers", cmdParameters)

        'Clean up
        dsTrigger.Dispose()
        dacSaveTriggers.Dispose()
        dacSaveTriggers = Nothing
        dsTrigger = Nothing
        cmdParameters = Nothing
        drTrigger = Nothing


    End Sub

    'Saves the Notification Rule Email Addresses
    Private Sub SaveEmailAddresses()

        Dim dacSaveEmailAddresses As New DataAccessComponent
        Dim drEmailAddress As DataRow
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dacSaveEmailAddresses.ParameterCollection()

        'This involves sending an XML document of emailAddresses to the database
        'First, build that XML document
        Dim dsEmailAddress As New DataSet("EmailAddresses")
        Dim dtbEmailAddress As DataTable

        dtbEmailAddress = dsEmailAddress.Tables.Add("Data")
        With dtbEmailAddress
            .Columns.Add("EmailAddress", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        Dim drvEmailAddress As DataRowView
        For Each drvEmailAddress In stcCurrentNotificationRule.EmailAddresses

            'Create a row, populating with selected EmailAddress
            drEmailAddress = dtbEmailAddress.NewRow
            drEmailAddress("EmailAddress") = drvEmailAddress("EmailAddress")
            dtbEmailAddress.Rows.Add(drEmailAddress)

        Next

        'Save the selected EmailAddresss 
        cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
        cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = Me.ID
        cmdParameters.Add("@EmailAddressList", SqlDbType.Xml).Value = dsEmailAddress.GetXml

        dacSaveEmailAddresses.Execute("tellera_CFG_NotificationRule_Edit_EmailAddresses", cmdParameters)

        'Clean up
        dsEmailAddress.Dispose()
        dacSaveEmailAddresses.Dispose()
        dacSaveEmailAddresses = Nothing
        dsEmailAddress = Nothing
        cmdParameters = Nothing
        drEmailAddress = Nothing

    End Sub

    'Saves the Notification Rule Users
    Private Sub SaveUsers()
        Dim dac As New DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        'Only add/remove notificationRuleUsers
        stcCurrentNotificationRule.Users.RowFilter = "OriginalValue <> Selected"

        'Tell the database to Add / Delete a notificationRuleUser assigned to this Notification Rule
        Dim drvNotificationRuleUser As DataRowView
        For Each drvNotificationRuleUser In stcCurrentNotificationRule.Users

            cmdParameters.Clear()
            cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@UserID", SqlDbType.Int).Value = drvNotificationRuleUser("ID")
            If drvNotificationRuleUser("Selected") <> 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
            Else
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            'Add the notificationRuleUser
            dac.Execute("tellera_CFG_NotificationRule_Edit_Users", cmdParameters)

        Next

        'Clean up
        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drvNotificationRuleUser = Nothing

    End Sub

    'Save and resources - new method
    Private Sub SaveResources()

        Dim dac As New DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        stcCurrentNotificationRule.Resources.RowFilter = "OriginalValue <> Selected"

        'Tell the database to Add / Delete a resource
        Dim drvResource As DataRowView
        For Each drvResource In stcCurrentNotificationRule.Resources

            cmdParameters.Clear()
            cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@ResourceID", SqlDbType.Int).Value = drvResource("ID")
            ' A row with OriginalValue 2 and Selected 0 passes the filter but matches neither
            ' branch, so no EditType is added.
            If drvResource("OriginalValue") = 0 AndAlso drvResource("Selected") <> 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
            ElseIf drvResource("OriginalValue") = 1 AndAlso drvResource("Selected") = 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            ' Three parameters mean an EditType was added in one of the branches above. Rows
            ' matching neither branch are skipped instead of sent without an edit type.
            If cmdParameters.Count = 3 Then
                dac.Execute("tellera_CFG_NotificationRule_Edit_Resources", cmdParameters)
            End If

        Next

        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drvResource = Nothing

    End Sub

    ''' <summary>
    ''' Writes state selections with the same 0-to-nonzero create and 1-to-0 delete rule as
    ''' SaveResources, skipping filtered rows that match neither transition.
    ''' </summary>
    Private Sub SaveStates()
        Dim dac As New DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection
        cmdParameters = dac.ParameterCollection()

        stcCurrentNotificationRule.States.RowFilter = "OriginalValue <> Selected"

        'Tell the database to Add / Delete a status
        Dim drvState As DataRowView
        For Each drvState In stcCurrentNotificationRule.States

            cmdParameters.Clear()
            cmdParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@StateID", SqlDbType.Int).Value = drvState("ID")
            If drvState("OriginalValue") = 0 AndAlso drvState("Selected") <> 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Create
            ElseIf drvState("OriginalValue") = 1 AndAlso drvState("Selected") = 0 Then
                cmdParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            ' The count check skips rows that got only the rule and state IDs, for which no edit
            ' type was chosen.
            If cmdParameters.Count = 3 Then
                dac.Execute("tellera_CFG_NotificationRule_Edit_States", cmdParameters)
            End If
        Next

        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
        drvState = Nothing
    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Asks the user to confirm. If declined, it disposes of the component and returns False by
    ''' default without touching the database.
    ''' </summary>
    Public Overrides Function Delete(ByVal intNotificationRuleID As Integer) As Boolean

        'instantiate data access component
        dac = New DataAccessComponent(True)

        Dim cmdParameteres As SqlClient.SqlParameterCollection
        cmdParameteres = dac.ParameterCollection()

        'Delete parent
        If Messages.VerifyDelete(MyBase.Name) Then

            cmdParameteres.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            cmdParameteres.Add("@ID", SqlDbType.Int).Value = intNotificationRuleID

            'retrieve number of records deleted
            'should only return 0 if in multi-user situation another user has deleted this record
            Dim intSuccess As Integer = dac.Execute(StoredProcedure, cmdParameteres)
            If intSuccess = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            cmdParameteres = Nothing

            Return True


        End If

        dac.Dispose()
        dac = Nothing

    End Function


#End Region


#Region "Validation"

    ''' <summary>
    ''' Adds problems to ErrorList, shows them, and returns True only when the list is empty;
    ''' otherwise it falls through and returns False by default. Field limits come from the Columns
    ''' schema that Load fetched, so the column set checked matches the procedure's result set.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        'perform base class validation
        MyBase.Validated()

        For Each drColumn As DataRow In Columns.Rows

            Select Case drColumn("ColumnName").ToString
                Case "Description"
                    ' A column whose AllowDBNull is false makes the field required, and ColumnSize
                    ' caps its length.
                    ValidateFieldString(stcCurrentNotificationRule.Description, "Description", _
                        Not drColumn("AllowDBNull"), CInt(drColumn("ColumnSize")), ErrorList)

                    'Check for duplicate
                    CheckForDuplicates("tblNotificationRule", "Description", stcCurrentNotificationRule.Description, "ID", ID.ToString, ErrorList)
                Case "EmailFrom"
                    ValidateFieldString(stcCurrentNotificationRule.EmailFrom, "Email From", _
                            Not drColumn("AllowDBNull"), CInt(drColumn("ColumnSize")), ErrorList)
                Case "EmailSubjectLine"
                    ValidateFieldString(stcCurrentNotificationRule.EmailSubjectLine, "Email Subject Line", _
                            Not drColumn("AllowDBNull"), CInt(drColumn("ColumnSize")), ErrorList)

                Case "EmailFormat"
                    ValidateFieldComboBox(Me.EmailFormat, "Email Format", ErrorList)

                Case "SensitivityType"
                    ValidateFieldComboBox(Me.SensitivityType, "Sensitivity Type", ErrorList)

                Case "BookingStartTime"
                    ' A booking start time is required only when the sensitivity type is
                    ' Common_Booking. For other types it is not checked.
                    If Me.SensitivityType = Constants.SensitivityType.Common_Booking Then
                        ValidateFieldComboBox(Me.BookingStartTime, "Booking Start Time", ErrorList)
                    End If

            End Select
            ' Called for every schema column, whether or not the Select Case matched it.
            SetSelectedField(CStr(drColumn("ColumnName")))
        Next

        Dim stcEmailAddresses As Specialized.StringCollection
        stcEmailAddresses = New Specialized.StringCollection
        ' Addresses are compared in lower case, so "A@x" and "a@x" clash. Every repeat adds one
        ' message, so three copies of one address add two.
        For Each drvEmailAddress As DataRowView In Me.EmailAddresses
            If stcEmailAddresses.Contains(drvEmailAddress("EmailAddress").ToString.ToLower) Then
                ErrorList.Add("Duplicate Email Addresses have been selected.")
            End If
            stcEmailAddresses.Add(drvEmailAddress("EmailAddress").ToString.ToLower)
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function


#End Region


#Region "Properties"

    ' Defines the category name
    Public Shadows Property Description() As String
        Get
            Return stcCurrentNotificationRule.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentNotificationRule.Description = Value
        End Set
    End Property

    Public Shadows Property NotificationType() As Constants.NotificationType
        Get
            Return stcCurrentNotificationRule.NotificationType
        End Get
        Set(ByVal Value As Constants.NotificationType)
            stcCurrentNotificationRule.NotificationType = Value
        End Set
    End Property

    Public Shadows Property CategoryID() As Integer
        Get
            Return stcCurrentNotificationRule.CategoryID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentNotificationRule.CategoryID = Value
        End Set
    End Property

    Public Shadows Property CategoryGroupID() As Integer
        Get
            Return stcCurrentNotificationRule.CategoryGroupID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentNotificationRule.CategoryGroupID = Value
        End Set
    End Property


    Public Shadows Property DaySensitivity() As Integer
        Get
            Return stcCurrentNotificationRule.DaySensitivity
        End Get
        Set(ByVal Value As Integer)
            stcCurrentNotificationRule.DaySensitivity = Value
        End Set
    End Property

    Public Shadows Property EmailSubjectLine() As String
        Get
            Return stcCurrentNotificationRule.EmailSubjectLine
        End Get
        Set(ByVal Value As String)
            stcCurrentNotificationRule.EmailSubjectLine = Value
        End Set
    End Property

    Public Shadows Property EmailFrom() As String
        Get
            Return stcCurrentNotificationRule.EmailFrom
        End Get
        Set(ByVal Value As String)
            stcCurrentNotificationRule.EmailFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only because only Load sets the value, from the database row.
    ''' </summary>
    Public ReadOnly Property NotificationsExist() As Boolean
        Get
            Return stcCurrentNotificationRule.NotificationsExist
        End Get
    End Property


    Public Shadows Property Rooms() As DataView
        Get
            Return stcCurrentNotificationRule.Rooms
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Rooms = Value
        End Set
    End Property

    Public Shadows Property Users() As DataView
        Get
            Return stcCurrentNotificationRule.Users
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Users = Value
        End Set
    End Property

    Public Shadows Property Statuses() As DataView
        Get
            Return stcCurrentNotificationRule.Statuses
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Statuses = Value
        End Set
    End Property

    Public Shadows Property EventTypes() As DataView
        Get
            Return stcCurrentNotificationRule.EventTypes
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.EventTypes = Value
        End Set
    End Property

    Public Shadows Property Triggers() As DataView
        Get
            Return stcCurrentNotificationRule.Triggers
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Triggers = Value
        End Set
    End Property

    Public Shadows Property Sources() As DataView
        Get
            Return stcCurrentNotificationRule.Sources
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Sources = Value
        End Set
    End Property

    Public Shadows Property EmailAddresses() As DataView
        Get
            Return stcCurrentNotificationRule.EmailAddresses
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.EmailAddresses = Value
        End Set
    End Property

    Public Shadows Property Resources() As DataView
        Get
            Return stcCurrentNotificationRule.Resources
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.Resources = Value
        End Set
    End Property

    Public Shadows Property States() As DataView
        Get
            Return stcCurrentNotificationRule.States
        End Get
        Set(ByVal Value As DataView)
            stcCurrentNotificationRule.States = Value
        End Set
    End Property


    ''' <summary>
    ''' When True, the next Save marks every child row as new before writing, so the selected
    ''' children are inserted again.
    ''' </summary>
    Public Property Copy() As Boolean
        Get
            Return blnCopy
        End Get
        Set(ByVal Value As Boolean)
            blnCopy = Value
        End Set
    End Property

    Public Property LockNewBookingRules() As Boolean
        Get
            Return blnLockNewBookingRules
        End Get
        Set(ByVal Value As Boolean)
            blnLockNewBookingRules = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to NotificationRule in the constructor, and Load changes it only when the stored
    ''' value is nonzero.
    ''' </summary>
    Public Property UDFParentType() As Constants.ParentType
        Get
            Return _UDFParentType
        End Get
        Set(ByVal Value As Constants.ParentType)
            _UDFParentType = Value
        End Set
    End Property
    Private _UDFParentType As Constants.ParentType

    ''' <summary>
    ''' Save sends this only for UDF_Parent rules, together with UDFValue.
    ''' </summary>
    Public Property UDFID() As Integer
        Get
            Return _UDFID
        End Get
        Set(ByVal Value As Integer)
            _UDFID = Value
        End Set
    End Property
    Private _UDFID As Integer

    'Stores the UDFValue for a selected UDF in Add/Edit mode on dashboard
    Public Property UDFValue() As Integer
        Get
            Return _UDFValue
        End Get
        Set(ByVal Value As Integer)
            _UDFValue = Value
        End Set
    End Property
    Private _UDFValue As Integer

    Public Property EmailFormat() As Constants.EmailFormat
        Get
            Return _EmailFormat
        End Get
        Set(ByVal Value As Constants.EmailFormat)
            _EmailFormat = Value
        End Set
    End Property
    Private _EmailFormat As Constants.EmailFormat


    'Store either Asset type or category id from selected asset
    Public Property SetupTypeID() As Integer
        Get
            Return _SetupTypeID
        End Get
        Set(ByVal Value As Integer)
            _SetupTypeID = Value
        End Set
    End Property
    Private _SetupTypeID As Integer

    Public Property EventCoordinatorEmail() As Boolean
        Get
            Return _EventCoordinatorEmail
        End Get
        Set(ByVal Value As Boolean)
            _EventCoordinatorEmail = Value
        End Set
    End Property
    Private _EventCoordinatorEmail As Boolean

    Public Property EventCoordinatorDashboard() As Boolean
        Get
            Return _EventCoordinatorDashboard
        End Get
        Set(ByVal Value As Boolean)
            _EventCoordinatorDashboard = Value
        End Set
    End Property
    Private _EventCoordinatorDashboard As Boolean

    Public Property WebUserEmail() As Boolean
        Get
            Return _WebUserEmail
        End Get
        Set(ByVal Value As Boolean)
            _WebUserEmail = Value
        End Set
    End Property
    Private _WebUserEmail As Boolean

    ''' <summary>
    ''' Validated requires BookingStartTime only when this equals Common_Booking.
    ''' </summary>
    Public Property SensitivityType() As Integer
        Get
            Return _SensitivityType
        End Get
        Set(ByVal Value As Integer)
            _SensitivityType = Value
        End Set
    End Property
    Private _SensitivityType As Integer

    Public Property BookingStartTime() As Integer
        Get
            Return _BookingStartTime
        End Get
        Set(ByVal Value As Integer)
            _BookingStartTime = Value
        End Set
    End Property
    Private _BookingStartTime As Integer

    Public Property GroupPolicy() As Boolean
        Get
            Return _GroupPolicy
        End Get
        Set(ByVal Value As Boolean)
            _GroupPolicy = Value
        End Set
    End Property
    Private _GroupPolicy As Boolean

    ''' <summary>
    ''' Load sets this from the NotificationsExistSpecificUsers column, but Save does not send it
    ''' back.
    ''' </summary>
    Public Property NotificationsExistSpecificUsers() As Boolean
        Get
            Return _NotificationsExistSpecificUsers
        End Get
        Set(ByVal Value As Boolean)
            _NotificationsExistSpecificUsers = Value
        End Set
    End Property
    Private _NotificationsExistSpecificUsers As Boolean

    Public Property FirstContactEmail() As Boolean
        Get
            Return _FirstContactEmail
        End Get
        Set(ByVal Value As Boolean)
            _FirstContactEmail = Value
        End Set
    End Property
    Private _FirstContactEmail As Boolean

    Public Property GroupContactEmail() As Boolean
        Get
            Return _GroupContactEmail
        End Get
        Set(ByVal Value As Boolean)
            _GroupContactEmail = Value
        End Set
    End Property
    Private _GroupContactEmail As Boolean


    Public Property VisitorCheckIn() As Boolean
        Get
            Return _VisitorCheckIn
        End Get
        Set(ByVal Value As Boolean)
            _VisitorCheckIn = Value
        End Set
    End Property
    Private _VisitorCheckIn As Boolean


#End Region

End Class
