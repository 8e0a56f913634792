''' <summary>
''' Keeps one group notification rule in memory and moves it to and from the database through a
''' single edit stored procedure, whose EditType parameter selects retrieve, add, update or delete.
''' Load fills the private structure, the audit fields of the base object and five DataViews of
''' linked rooms, statuses, event types, group types and categories. It also fetches the result
''' schema, which drives the per-column checks in Validated. Save validates, then writes the header
''' row with a change counter, and only after that writes the linked lists, because those rows need
''' the rule's ID. Each list row carries Selected and OriginalValue, and only rows where the two
''' differ are sent, so the views must be loaded or supplied before Save runs.
''' </summary>
Public Class GroupNotificationRule
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Structures "

    ''' <summary>
    ''' Holds every persisted setting of the rule except the time zone, link and reconfirm values,
    ''' which live in auto-properties. Because it is a value type held in a field, the property
    ''' setters change it in place; copying it into a local variable and editing that would leave
    ''' the rule unchanged.
    ''' </summary>
    Private Structure stcGroupNotificationRule
        Public Description As String
        Public DaySensitivity As Integer
        Public EmailGroup As Boolean
        Public EmailContact As Boolean
        Public EmailAltContact As Boolean
        Public HeaderID As Integer
        Public FooterID As Integer
        Public ExecutionTime As DateTime
        Public LastExecution As DateTime
        Public EmailSubjectLine As String
        Public EmailWebUser As Boolean
        Public Frequency As Common.Constants.ExecutionFrequency
        Public DayOfWeekSend As Integer
        Public DayOfWeekStart As Integer
        Public DaysPriorToMonthEnd As Integer
        Public SendConfirmation As Boolean
        Public ConfirmationEmailFormat As Common.Constants.EmailFormat
        Public UseLastBookingDate As Boolean
        Public EmailFrom As String
        Public MultipleBookingsOnly As Boolean
        Public IncludeVirtualLink As Boolean
        Public RuleMode As Common.Constants.GroupNotificationRuleMode
        Public NoShowEmail As Boolean
        Public NoShowChangeStatus As Boolean
        Public NoShowNewStatusID As Integer
        Public NoShowGracePeriod As Integer
        Public NoShowCancelReasonID As Integer
        Public DaySensitivityAfter As Boolean
        ''' <summary>
        ''' These views list candidate items for the rule. The save helpers expect each row to have
        ''' ID, Selected and OriginalValue columns, and they treat a row whose Selected differs from
        ''' OriginalValue as a pending add or delete.
        ''' </summary>
        Public Rooms As DataView
        Public Statuses As DataView
        Public EventTypes As DataView
        Public GroupTypes As DataView
        Public Categories As DataView
    End Structure

#End Region

#Region " Class Level Variables "

    ''' <summary>
    ''' Single backing store for the properties; Load overwrites it field by field and Save reads
    ''' every value from it.
    ''' </summary>
    Private stcCurrentGroupNotificationRule As New stcGroupNotificationRule
    ''' <summary>
    ''' Shared by Load, Save and Delete, each of which creates it and disposes it before leaving,
    ''' including on the failure paths that throw their own exception. The child-saving helpers use
    ''' a local component of their own instead.
    ''' </summary>
    Private dac As Common.DataAccessComponent
    ''' <summary>
    ''' When True, Save resets every linked row as not previously stored, so the whole current
    ''' selection is written under the rule's ID.
    ''' </summary>
    Private blnCopy As Boolean
    Private intCopyID As Integer

#End Region

#Region " Properties "

    Public Property Description() As String
        Get
            Return stcCurrentGroupNotificationRule.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentGroupNotificationRule.Description = Value
        End Set
    End Property

    Public Property DaySensitivity() As Integer
        Get
            Return stcCurrentGroupNotificationRule.DaySensitivity
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.DaySensitivity = Value
        End Set
    End Property

    Public Property EmailGroup() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.EmailGroup
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.EmailGroup = Value
        End Set
    End Property

    Public Property EmailContact() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.EmailContact
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.EmailContact = Value
        End Set
    End Property

    Public Property EmailAltContact() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.EmailAltContact
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.EmailAltContact = Value
        End Set
    End Property

    Public Property HeaderID() As Integer
        Get
            Return stcCurrentGroupNotificationRule.HeaderID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.HeaderID = Value
        End Set
    End Property

    Public Property FooterID() As Integer
        Get
            Return stcCurrentGroupNotificationRule.FooterID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.FooterID = Value
        End Set
    End Property

    Public Property ExecutionTime() As DateTime
        Get
            Return stcCurrentGroupNotificationRule.ExecutionTime
        End Get
        Set(ByVal Value As DateTime)
            stcCurrentGroupNotificationRule.ExecutionTime = Value
        End Set
    End Property

    Public Property EmailSubjectLine() As String
        Get
            Return stcCurrentGroupNotificationRule.EmailSubjectLine
        End Get
        Set(ByVal Value As String)
            stcCurrentGroupNotificationRule.EmailSubjectLine = Value
        End Set
    End Property

    Public Property EmailWebUser() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.EmailWebUser
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.EmailWebUser = Value
        End Set
    End Property

    Public Property Frequency() As Common.Constants.ExecutionFrequency
        Get
            Return stcCurrentGroupNotificationRule.Frequency
        End Get
        Set(ByVal Value As Common.Constants.ExecutionFrequency)
            stcCurrentGroupNotificationRule.Frequency = Value
        End Set
    End Property

    Public Property DayOfWeekSend() As Integer
        Get
            Return stcCurrentGroupNotificationRule.DayOfWeekSend
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.DayOfWeekSend = Value
        End Set
    End Property

    Public Property DayOfWeekStart() As Integer
        Get
            Return stcCurrentGroupNotificationRule.DayOfWeekStart
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.DayOfWeekStart = Value
        End Set
    End Property

    Public Property DaysPriorToMonthEnd() As Integer
        Get
            Return stcCurrentGroupNotificationRule.DaysPriorToMonthEnd
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.DaysPriorToMonthEnd = Value
        End Set
    End Property

    Public Property SendConfirmation() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.SendConfirmation
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.SendConfirmation = Value
        End Set
    End Property

    Public Property ConfirmationEmailFormat() As Common.Constants.EmailFormat
        Get
            Return stcCurrentGroupNotificationRule.ConfirmationEmailFormat
        End Get
        Set(ByVal Value As Common.Constants.EmailFormat)
            stcCurrentGroupNotificationRule.ConfirmationEmailFormat = Value
        End Set
    End Property

    Public Property UseLastBookingDate() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.UseLastBookingDate
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.UseLastBookingDate = Value
        End Set
    End Property

    Public Property EmailFrom() As String
        Get
            Return stcCurrentGroupNotificationRule.EmailFrom
        End Get
        Set(ByVal Value As String)
            stcCurrentGroupNotificationRule.EmailFrom = Value
        End Set
    End Property

    Public Property MultipleBookingsOnly() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.MultipleBookingsOnly
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.MultipleBookingsOnly = Value
        End Set
    End Property

    Public Property IncludeVirtualLink() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.IncludeVirtualLink
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.IncludeVirtualLink = Value
        End Set
    End Property

    Public Property RuleMode() As Common.Constants.GroupNotificationRuleMode
        Get
            Return stcCurrentGroupNotificationRule.RuleMode
        End Get
        Set(ByVal Value As Common.Constants.GroupNotificationRuleMode)
            stcCurrentGroupNotificationRule.RuleMode = Value
        End Set
    End Property

    Public Property NoShowEmail() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.NoShowEmail
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.NoShowEmail = Value
        End Set
    End Property

    Public Property NoShowChangeStatus() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.NoShowChangeStatus
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.NoShowChangeStatus = Value
        End Set
    End Property

    Public Property NoShowNewStatusID() As Integer
        Get
            Return stcCurrentGroupNotificationRule.NoShowNewStatusID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.NoShowNewStatusID = Value
        End Set
    End Property

    Public Property NoShowGracePeriod() As Integer
        Get
            Return stcCurrentGroupNotificationRule.NoShowGracePeriod
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.NoShowGracePeriod = Value
        End Set
    End Property

    Public Property NoShowCancelReasonID() As Integer
        Get
            Return stcCurrentGroupNotificationRule.NoShowCancelReasonID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentGroupNotificationRule.NoShowCancelReasonID = Value
        End Set
    End Property

    Public Property DaySensitivityAfter() As Boolean
        Get
            Return stcCurrentGroupNotificationRule.DaySensitivityAfter
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentGroupNotificationRule.DaySensitivityAfter = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Load sets this, from a nullable column, so a rule whose stored value is null reports
    ''' DateTime.MinValue.
    ''' </summary>
    Public ReadOnly Property LastExecution() As DateTime
        Get
            Return stcCurrentGroupNotificationRule.LastExecution
        End Get
    End Property

    Public Property Rooms() As DataView
        Get
            Return stcCurrentGroupNotificationRule.Rooms
        End Get
        Set(ByVal Value As DataView)
            stcCurrentGroupNotificationRule.Rooms = Value
        End Set
    End Property

    ''' <summary>
    ''' Replacing a view changes what Save writes; a replacement must carry the ID, Selected and
    ''' OriginalValue columns the save helpers filter and read.
    ''' </summary>
    Public Property Statuses() As DataView
        Get
            Return stcCurrentGroupNotificationRule.Statuses
        End Get
        Set(ByVal Value As DataView)
            stcCurrentGroupNotificationRule.Statuses = Value
        End Set
    End Property

    Public Property EventTypes() As DataView
        Get
            Return stcCurrentGroupNotificationRule.EventTypes
        End Get
        Set(ByVal Value As DataView)
            stcCurrentGroupNotificationRule.EventTypes = Value
        End Set
    End Property

    Public Property Categories() As DataView
        Get
            Return stcCurrentGroupNotificationRule.Categories
        End Get
        Set(ByVal Value As DataView)
            stcCurrentGroupNotificationRule.Categories = Value
        End Set
    End Property

    Public Property GroupTypes() As DataView
        Get
            Return stcCurrentGroupNotificationRule.GroupTypes
        End Get
        Set(ByVal Value As DataView)
            stcCurrentGroupNotificationRule.GroupTypes = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only by Save. Setting it does not change the ID, so a rule is written as a new row only
    ''' when ID is 0.
    ''' </summary>
    Public Property Copy() As Boolean
        Get
            Return blnCopy
        End Get
        Set(ByVal Value As Boolean)
            blnCopy = Value
        End Set
    End Property

    Public Property CopyID() As Integer
        Get
            Return intCopyID
        End Get
        Set(ByVal Value As Integer)
            intCopyID = Value
        End Set
    End Property

    ''' <summary>
    ''' Left at 0 by the constructor when several time zones are allowed; Validated then checks it
    ''' through ValidateFieldComboBox.
    ''' </summary>
    Public Property TimeZoneID As Integer

    Public Property IncludeCancelLink() As Boolean

    ''' <summary>
    ''' When True, Validated also requires a nonzero ReconfirmStatusID.
    ''' </summary>
    Public Property IncludeReconfirmLink() As Boolean

    Public Property ReconfirmStatusID() As Integer

#End Region

#Region " Class Support Procedures "

    Public Sub New()

        ' The base object receives a display name built from the configured singular group title,
        ' and the name of the stored procedure that every edit call on this class uses.
        MyBase.New(Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Notification Rule", "tellera_CFG_GroupNotificationRule_Edit")

        ' New rules start active; Load replaces this with the stored value.
        MyBase.Active = True

        ' With a single time zone the rule takes that zone up front, so the time zone check in
        ' Validated passes without user input.
        If Not Common.Globals.Variables.TELLERASettings.MultipleTimeZones Then
            TimeZoneID = Common.Globals.Variables.TELLERASettings.SingleTimeZoneID
        End If

    End Sub

    ''' <summary>
    ''' Reads one rule by ID: first the header row through the edit procedure in Retrieve mode, then
    ''' the five linked lists keyed by the resulting MyBase.ID.
    ''' </summary>
    Public Overloads Overrides Sub Load(ByVal intGroupNotificationRuleID As Integer)

        dac = New Common.DataAccessComponent
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dtr As DataTableReader

        cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Retrieve
        cmdParams.Add("@ID", SqlDbType.Int).Value = intGroupNotificationRuleID
        dtr = dac.ExecuteReader(MyBase.StoredProcedure, cmdParams)
        ' The schema of the procedure's result is kept on the base object. Validated walks these
        ' rows to decide which fields are required and how long their strings may be.
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, cmdParams)

        ' With no matching row nothing is copied, so the fields keep their prior values and the
        ' lists below are fetched for whatever ID the object already had.
        If dtr.Read Then

            ' Columns read without Nz are assumed non-null; a DBNull in one of them fails the
            ' conversion to the field's type.
            MyBase.ID = dtr.Item("ID")
            stcCurrentGroupNotificationRule.Description = dtr.Item("Description")
            stcCurrentGroupNotificationRule.DaySensitivity = dtr.Item("DaySensitivity")
            stcCurrentGroupNotificationRule.EmailGroup = dtr.Item("EmailGroup")
            stcCurrentGroupNotificationRule.EmailContact = dtr.Item("EmailContact")
            stcCurrentGroupNotificationRule.EmailAltContact = dtr.Item("EmailAltContact")
            stcCurrentGroupNotificationRule.HeaderID = dtr.Item("HeaderID")
            stcCurrentGroupNotificationRule.FooterID = dtr.Item("FooterID")
            stcCurrentGroupNotificationRule.ExecutionTime = dtr.Item("ExecutionTime")
            ' Nz maps a null to Nothing, which for a DateTime is DateTime.MinValue.
            stcCurrentGroupNotificationRule.LastExecution = Common.Globals.Functions.Nz(dtr.Item("LastExecution"), Nothing)
            ' Null text columns become empty strings, so the string checks in Validated and the
            ' NVarChar parameters in Save receive a value.
            stcCurrentGroupNotificationRule.EmailSubjectLine = Common.Globals.Functions.Nz(dtr.Item("EmailSubjectLine"), String.Empty)
            stcCurrentGroupNotificationRule.EmailWebUser = dtr.Item("EmailWebUser")
            stcCurrentGroupNotificationRule.Frequency = dtr.Item("Frequency")
            stcCurrentGroupNotificationRule.DayOfWeekSend = dtr.Item("DayOfWeekSend")
            stcCurrentGroupNotificationRule.DayOfWeekStart = dtr.Item("DayOfWeekStart")
            stcCurrentGroupNotificationRule.DaysPriorToMonthEnd = dtr.Item("DaysPriorToMonthEnd")
            stcCurrentGroupNotificationRule.SendConfirmation = dtr.Item("SendConfirmation")
            stcCurrentGroupNotificationRule.ConfirmationEmailFormat = dtr.Item("ConfirmationEmailFormat")
            stcCurrentGroupNotificationRule.UseLastBookingDate = dtr.Item("UseLastBookingDate")
            stcCurrentGroupNotificationRule.EmailFrom = Common.Globals.Functions.Nz(dtr.Item("EmailFrom"), String.Empty)
            stcCurrentGroupNotificationRule.MultipleBookingsOnly = dtr.Item("MultipleBookingsOnly")
            stcCurrentGroupNotificationRule.IncludeVirtualLink = dtr.Item("IncludeVirtualLink")
            stcCurrentGroupNotificationRule.RuleMode = dtr.Item("RuleMode")
            stcCurrentGroupNotificationRule.NoShowEmail = dtr.Item("NoShowEmail")
            stcCurrentGroupNotificationRule.NoShowChangeStatus = dtr.Item("NoShowChangeStatus")
            stcCurrentGroupNotificationRule.NoShowNewStatusID = dtr.Item("NoShowNewStatusID")
            stcCurrentGroupNotificationRule.NoShowGracePeriod = dtr.Item("NoShowGracePeriod")
            stcCurrentGroupNotificationRule.NoShowCancelReasonID = dtr.Item("NoShowCancelReasonID")
            stcCurrentGroupNotificationRule.DaySensitivityAfter = dtr.Item("DaySensitivityAfter")
            TimeZoneID = dtr.Item("TimeZoneID")
            IncludeCancelLink = dtr.Item("IncludeCancelLink")
            IncludeReconfirmLink = dtr.Item("IncludeReconfirmLink")
            ReconfirmStatusID = dtr.Item("ReconfirmStatusID")
            MyBase.Active = dtr.Item("Active")
            MyBase.AddedBy = dtr.Item("AddedBy")
            MyBase.DateAdded = dtr.Item("DateAdded")
            MyBase.ChangedBy = dtr.Item("ChangedBy")
            MyBase.DateChanged = dtr.Item("DateChanged")
            MyBase.ChangeCounter = dtr.Item("ChangeCounter")

        End If

        ' The reader is closed before the lists are fetched. Each list takes MyBase.ID, so the
        ' lists match the row just read.
        dtr.Close()
        ' Rooms are listed with the current user's ID as well as the rule's. Group types are
        ' requested with 0 as their first argument rather than a parent-type constant.
        stcCurrentGroupNotificationRule.Rooms = Common.List.Rooms(Common.Constants.RoomParentType.GroupNotificationRule, MyBase.ID, 0, Common.Globals.Variables.TELLERAUser.ID)
        stcCurrentGroupNotificationRule.Statuses = Common.List.Statuses(Common.Constants.StatusParentType.GroupNotificationRule, MyBase.ID)
        stcCurrentGroupNotificationRule.EventTypes = Common.List.EventTypes(Common.Constants.EventTypeParentType.GroupNotificationRule, MyBase.ID)
        stcCurrentGroupNotificationRule.GroupTypes = Common.List.GroupTypes(0, MyBase.ID)
        stcCurrentGroupNotificationRule.Categories = Common.List.Categories(Common.Constants.CategoryParentType.GroupNotificationRule, MyBase.ID)

        dac.Dispose()
        dac = Nothing
        cmdParams = Nothing
        dtr = Nothing

    End Sub

    ''' <summary>
    ''' Returns True after writing everything. When Validated fails it returns the default False,
    ''' and it throws when the database reports that the header row was not saved. The header is
    ''' written first because the list helpers need the rule's ID.
    ''' </summary>
    Public Overloads Overrides Function Save() As Boolean

        dac = New Common.DataAccessComponent(True)
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim intEditType As Integer
        Dim intSuccess As Integer
        Dim dtr As DataTableReader

        If Validated() Then

            ' An ID of 0 marks a rule that has never been stored, so it is added; any other ID
            ' updates that row.
            If MyBase.ID = 0 Then
                intEditType = Common.Constants.EditType.Add
            Else
                intEditType = Common.Constants.EditType.Update
            End If

            cmdParams.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmdParams.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            cmdParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentGroupNotificationRule.Description
            cmdParams.Add("@EmailGroup", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.EmailGroup
            cmdParams.Add("@EmailContact", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.EmailContact
            cmdParams.Add("@EmailAltContact", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.EmailAltContact
            cmdParams.Add("@HeaderID", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.HeaderID
            cmdParams.Add("@FooterID", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.FooterID
            cmdParams.Add("@ExecutionTime", SqlDbType.DateTime).Value = stcCurrentGroupNotificationRule.ExecutionTime
            cmdParams.Add("@EmailSubjectLine", SqlDbType.NVarChar).Value = stcCurrentGroupNotificationRule.EmailSubjectLine
            cmdParams.Add("@EmailWebUser", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.EmailWebUser
            cmdParams.Add("@Frequency", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.Frequency
            cmdParams.Add("@SendConfirmation", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.SendConfirmation
            cmdParams.Add("@ConfirmationEmailFormat", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.ConfirmationEmailFormat
            cmdParams.Add("@UseLastBookingDate", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.UseLastBookingDate
            cmdParams.Add("@EmailFrom", SqlDbType.NVarChar).Value = stcCurrentGroupNotificationRule.EmailFrom
            cmdParams.Add("@MultipleBookingsOnly", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.MultipleBookingsOnly
            cmdParams.Add("@IncludeVirtualLink", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.IncludeVirtualLink
            cmdParams.Add("@RuleMode", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.RuleMode
            cmdParams.Add("@NoShowEmail", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.NoShowEmail
            cmdParams.Add("@NoShowChangeStatus", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.NoShowChangeStatus
            cmdParams.Add("@DaySensitivityAfter", SqlDbType.Bit).Value = stcCurrentGroupNotificationRule.DaySensitivityAfter
            ' These auto-property values are sent as they stand; TimeZoneID is 0 unless the
            ' constructor, Load or a caller set it.
            cmdParams.Add("@TimeZoneID", SqlDbType.Int).Value = TimeZoneID
            cmdParams.Add("@IncludeCancelLink", SqlDbType.Bit).Value = IncludeCancelLink
            cmdParams.Add("@IncludeReconfirmLink", SqlDbType.Bit).Value = IncludeReconfirmLink
            cmdParams.Add("@ReconfirmStatusID", SqlDbType.Int).Value = ReconfirmStatusID

            ' The no-show status and cancel reason are sent only for a grace-period rule that
            ' changes status; otherwise both parameters are left out of the call. This matches
            ' Validated, which checks them only in grace-period mode.
            If stcCurrentGroupNotificationRule.NoShowChangeStatus _
            AndAlso stcCurrentGroupNotificationRule.RuleMode = Common.Constants.GroupNotificationRuleMode.GracePeriod Then
                cmdParams.Add("@NoShowNewStatusID", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.NoShowNewStatusID
                cmdParams.Add("@NoShowCancelReasonID", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.NoShowCancelReasonID
            End If

            ' The grace period is sent in every mode, unlike the two no-show IDs above.
            cmdParams.Add("@NoShowGracePeriod", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.NoShowGracePeriod
            cmdParams.Add("@CopyID", SqlDbType.Int).Value = intCopyID

            ' Only the schedule settings of the chosen frequency are sent. For example, a Weekly
            ' rule sends DayOfWeekSend and DayOfWeekStart but not DaySensitivity or
            ' DaysPriorToMonthEnd, and a frequency outside these three cases sends none of them.
            Select Case stcCurrentGroupNotificationRule.Frequency
                Case Common.Constants.ExecutionFrequency.Daily
                    cmdParams.Add("@DaySensitivity", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.DaySensitivity
                Case Common.Constants.ExecutionFrequency.Weekly
                    cmdParams.Add("@DayOfWeekSend", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.DayOfWeekSend
                    cmdParams.Add("@DayOfWeekStart", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.DayOfWeekStart
                Case Common.Constants.ExecutionFrequency.Monthly
                    cmdParams.Add("@DaysPriorToMonthEnd", SqlDbType.Int).Value = stcCurrentGroupNotificationRule.DaysPriorToMonthEnd
            End Select

            cmdParams.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
            ' The change counter loaded with the row lets the procedure reject an update when the
            ' row was saved by someone else in between. That outcome comes back as Success = 0
            ' below.
            cmdParams.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            cmdParams.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            dtr = dac.ExecuteReader(MyBase.StoredProcedure, cmdParams)

            ' An add returns the new key in NextCounter; an update returns a Success value.
            If intEditType = Common.Constants.EditType.Add Then

                If dtr.Read Then
                    MyBase.ID = dtr.Item("NextCounter")
                    dtr.Close()
                    ' Converting the Boolean to Integer gives -1 for True. A new ID of 57 yields
                    ' -1 and passes the zero check below, while an ID of 0 yields 0 and fails it.
                    intSuccess = MyBase.ID > 0
                End If

            Else

                If dtr.Read Then
                    intSuccess = dtr.Item("Success")
                    dtr.Close()
                End If

            End If

            ' Zero covers a rejected update, a failed add, and an empty result in either case,
            ' since intSuccess starts at 0. The reader is closed here because it is still open
            ' when Read found no row.
            If intSuccess = 0 Then
                dtr.Close()
                dac.Dispose()
                dac = Nothing
                ' The object is flagged invalid and the component released before the exception
                ' leaves Save, so the linked lists are never written after a failed header write.
                MyBase.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            ' For a copy, the filters are cleared so every row is visited, each OriginalValue is
            ' set to 0, and the tables accept the changes. The helpers' filter then picks exactly
            ' the selected rows. A row with Selected 1 and OriginalValue 1 becomes 1 against 0 and
            ' is added under the current ID, while an unselected row is 0 against 0 and skipped.
            If blnCopy Then

                stcCurrentGroupNotificationRule.Rooms.RowFilter = String.Empty
                stcCurrentGroupNotificationRule.Statuses.RowFilter = String.Empty
                stcCurrentGroupNotificationRule.EventTypes.RowFilter = String.Empty
                stcCurrentGroupNotificationRule.GroupTypes.RowFilter = String.Empty
                stcCurrentGroupNotificationRule.Categories.RowFilter = String.Empty

                For Each drvItem As DataRowView In stcCurrentGroupNotificationRule.Rooms
                    drvItem.Item("OriginalValue") = 0
                Next

                For Each drvItem As DataRowView In stcCurrentGroupNotificationRule.Statuses
                    drvItem.Item("OriginalValue") = 0
                Next

                For Each drvItem As DataRowView In stcCurrentGroupNotificationRule.EventTypes
                    drvItem.Item("OriginalValue") = 0
                Next

                For Each drvItem As DataRowView In stcCurrentGroupNotificationRule.GroupTypes
                    drvItem.Item("OriginalValue") = 0
                Next

                For Each drvItem As DataRowView In stcCurrentGroupNotificationRule.Categories
                    drvItem.Item("OriginalValue") = 0
                Next

                ' AcceptChanges commits the reset OriginalValue of 0 as each row's current,
                ' unmodified state.
                stcCurrentGroupNotificationRule.Rooms.Table.AcceptChanges()
                stcCurrentGroupNotificationRule.Statuses.Table.AcceptChanges()
                stcCurrentGroupNotificationRule.EventTypes.Table.AcceptChanges()
                stcCurrentGroupNotificationRule.GroupTypes.Table.AcceptChanges()
                stcCurrentGroupNotificationRule.Categories.Table.AcceptChanges()

            End If

            ' Runs only after the header write succeeded, so MyBase.ID holds the stored rule's
            ' key, including a freshly added one.
            SaveChildren.Rooms(Me)
            SaveEventTypes()
            SaveGroupTypes()
            SaveCategories()
            SaveStatuses()

            dac.Dispose()
            dac = Nothing
            cmdParams = Nothing
            dtr = Nothing

            Return True

        Else
            ' Validation failed. The component is released and the function falls through to its
            ' default result, False.
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' Makes one Add or Delete call per event type whose Selected value differs from OriginalValue;
    ''' unchanged rows cause no call. The filter stays applied afterwards, so the view shows only
    ''' the changed rows until its RowFilter is reset.
    ''' </summary>
    Private Sub SaveEventTypes()

        Dim dac As New Common.DataAccessComponent
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

        stcCurrentGroupNotificationRule.EventTypes.RowFilter = "OriginalValue <> Selected"

        Dim drvItem As DataRowView

        For Each drvItem In stcCurrentGroupNotificationRule.EventTypes

            ' Clearing for each row lets one component and one parameter collection serve every
            ' call.
            cmdParams.Clear()
            cmdParams.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = MyBase.ID
            cmdParams.Add("@EventTypeID", SqlDbType.Int).Value = drvItem.Item("ID")

            ' Any nonzero Selected counts as chosen. A row that went from 0 to 1 is added, and one
            ' that went from 1 to 0 is deleted.
            If drvItem.Item("Selected") <> 0 Then
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
            Else
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

            dac.Execute("tellera_CFG_GroupNotificationRule_Edit_EventTypes", cmdParams)

        Next drvItem

        dac.Dispose()
        dac = Nothing
        cmdParams = Nothing
        drvItem = Nothing

    End Sub

    ''' <summary>
    ''' Uses the same per-row add-or-delete pattern as SaveEventTypes, applied to group types
    ''' through their own procedure.
    ''' </summary>
    Private Sub SaveGroupTypes()

        Dim dac As New Common.DataAccessComponent
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

        stcCurrentGroupNotificationRule.GroupTypes.RowFilter = "OriginalValue <> Selected"

        Dim drvItem As DataRowView

        For Each drvItem In stcCurrentGroupNotificationRule.GroupTypes

            cmdParams.Clear()
            cmdParams.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = MyBase.ID
            cmdParams.Add("@GroupTypeID", SqlDbType.Int).Value = drvItem.Item("ID")

            If drvItem.Item("Selected") <> 0 Then
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
            Else
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

            dac.Execute("tellera_CFG_GroupNotificationRule_Edit_GroupTypes", cmdParams)

        Next drvItem

        dac.Dispose()
        dac = Nothing
        cmdParams = Nothing
        drvItem = Nothing

    End Sub

    Private Sub SaveCategories()

        Dim dac As New Common.DataAccessComponent
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

        stcCurrentGroupNotificationRule.Categories.RowFilter = "OriginalValue <> Selected"

        Dim drvItem As DataRowView

        For Each drvItem In stcCurrentGroupNotificationRule.Categories

            cmdParams.Clear()
            cmdParams.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = MyBase.ID
            cmdParams.Add("@CategoryID", SqlDbType.Int).Value = drvItem.Item("ID")

            If drvItem.Item("Selected") <> 0 Then
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
                ' For example, a row with Selected 2 and OriginalValue 0 is added with RecordType
                ' 2; setting it back to 0 later issues a Delete that carries no RecordType.
                cmdParams.Add("@RecordType", SqlDbType.Int).Value = drvItem.Item("Selected")
            Else
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

            dac.Execute("tellera_CFG_GroupNotificationRule_Edit_Categories", cmdParams)

        Next drvItem

        dac.Dispose()
        dac = Nothing
        cmdParams = Nothing
        drvItem = Nothing

    End Sub

    Private Sub SaveStatuses()

        Dim dac As New Common.DataAccessComponent
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

        stcCurrentGroupNotificationRule.Statuses.RowFilter = "OriginalValue <> Selected"

        Dim drvItem As DataRowView

        For Each drvItem In stcCurrentGroupNotificationRule.Statuses

            cmdParams.Clear()
            cmdParams.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = MyBase.ID
            cmdParams.Add("@StatusID", SqlDbType.Int).Value = drvItem.Item("ID")

            If drvItem.Item("Selected") <> 0 Then
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
            Else
                cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

            dac.Execute("tellera_CFG_GroupNotificationRule_Edit_Statuses", cmdParams)

        Next drvItem

        dac.Dispose()
        dac = Nothing
        cmdParams = Nothing
        drvItem = Nothing

    End Sub

    ''' <summary>
    ''' Deletes by the ID passed in, not by MyBase.ID, after the user confirms through VerifyDelete.
    ''' Declining returns the default False, and a call that reports 0 throws.
    ''' </summary>
    Public Overloads Overrides Function Delete(ByVal intGroupNotificationRuleID As Integer) As Boolean

        dac = New Common.DataAccessComponent(True)
        Dim cmdParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

        If Common.Globals.Messages.VerifyDelete(MyBase.Name) Then

            cmdParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            cmdParams.Add("@ID", SqlDbType.Int).Value = intGroupNotificationRuleID
            ' A result of 0 from Execute is treated as the delete not having happened; the
            ' component is released before throwing.
            If dac.Execute(MyBase.StoredProcedure, cmdParams) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            cmdParams = Nothing

            Return True

        Else
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' The base check runs first and its result is ignored; the outcome depends on MyBase.ErrorList
    ''' after the column checks. Only columns present in the loaded schema are checked. For strings,
    ''' the schema supplies whether a value is required (AllowDBNull false) and the maximum length
    ''' (ColumnSize).
    ''' </summary>
    Public Overloads Overrides Function Validated() As Boolean

        MyBase.Validated()

        For Each drvRow As DataRow In MyBase.Columns.Rows

            Select Case drvRow.Item("ColumnName").ToString
                Case "Description"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentGroupNotificationRule.Description, "Description", Not drvRow.Item("AllowDBNull"), drvRow.Item("ColumnSize"), MyBase.ErrorList)
                    ' The duplicate check excludes this rule's own ID and is limited by the extra
                    ' condition to rules with the same RuleMode, so two rules in different modes
                    ' may share a description.
                    Common.Globals.Functions.CheckForDuplicates("tblGroupNotificationRule", "Description", stcCurrentGroupNotificationRule.Description, "ID", MyBase.ID.ToString(), MyBase.ErrorList, "RuleMode = " & stcCurrentGroupNotificationRule.RuleMode)
                Case "EmailFrom"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentGroupNotificationRule.EmailFrom, "Email From", Not drvRow.Item("AllowDBNull"), drvRow.Item("ColumnSize"), MyBase.ErrorList)
                Case "EmailSubjectLine"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentGroupNotificationRule.EmailSubjectLine, "Email Subject Line", Not drvRow.Item("AllowDBNull"), drvRow.Item("ColumnSize"), MyBase.ErrorList)
                Case "HeaderID"
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentGroupNotificationRule.HeaderID, "Header Message", MyBase.ErrorList)
                Case "FooterID"
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentGroupNotificationRule.FooterID, "Footer Message", MyBase.ErrorList)
                ' Whether the time is required comes from the schema; only the field label used in
                ' the message changes with the mode.
                Case "ExecutionTime"
                    If stcCurrentGroupNotificationRule.RuleMode = Common.Constants.GroupNotificationRuleMode.GracePeriod Then
                        Common.Globals.Functions.ValidateFieldTime(CStr(stcCurrentGroupNotificationRule.ExecutionTime), "Process Rule At", Not drvRow.Item("AllowDBNull"), MyBase.ErrorList)
                    Else
                        Common.Globals.Functions.ValidateFieldTime(CStr(stcCurrentGroupNotificationRule.ExecutionTime), "Email Notification At", Not drvRow.Item("AllowDBNull"), MyBase.ErrorList)
                    End If
                Case "ConfirmationEmailFormat"
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentGroupNotificationRule.ConfirmationEmailFormat, "Confirmation Email Format", MyBase.ErrorList)
                ' Status and cancel reason are checked only for grace-period rules, mirroring
                ' Save. Comparing an Integer with Nothing tests for 0, so a rule set to change
                ' status with status 0 gets an extra error.
                Case "NoShowNewStatusID"
                    If stcCurrentGroupNotificationRule.RuleMode = Common.Constants.GroupNotificationRuleMode.GracePeriod Then
                        Common.Globals.Functions.ValidateFieldComboBox(stcCurrentGroupNotificationRule.NoShowNewStatusID, "No Show Status", MyBase.ErrorList)
                        If stcCurrentGroupNotificationRule.NoShowChangeStatus AndAlso stcCurrentGroupNotificationRule.NoShowNewStatusID = Nothing Then
                            MyBase.ErrorList.Add("No Show Status is required.")
                        End If
                    End If
                Case "NoShowCancelReasonID"
                    If stcCurrentGroupNotificationRule.RuleMode = Common.Constants.GroupNotificationRuleMode.GracePeriod Then
                        Common.Globals.Functions.ValidateFieldComboBox(stcCurrentGroupNotificationRule.NoShowCancelReasonID, "Cancel Reason", MyBase.ErrorList)
                    End If
                Case "TimeZoneID"
                    Common.Globals.Functions.ValidateFieldComboBox(TimeZoneID, "Time Zone", MyBase.ErrorList)
                ' The reconfirm status is checked as a combo box in every mode, and it is required
                ' as well whenever the reconfirm link is included.
                Case "ReconfirmStatusID"
                    Common.Globals.Functions.ValidateFieldComboBox(ReconfirmStatusID, "Reconfirm Status", MyBase.ErrorList)
                    If IncludeReconfirmLink AndAlso ReconfirmStatusID = Nothing Then
                        MyBase.ErrorList.Add("Reconfirm Status is required.")
                    End If
            End Select

            ' Called for every schema column, whether or not a case above matched it.
            MyBase.SetSelectedField(CStr(drvRow.Item("ColumnName")))

        Next

        ' When errors exist they are shown and the function ends with its default False; otherwise
        ' it returns True.
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            Return True
        End If

    End Function

#End Region

End Class
