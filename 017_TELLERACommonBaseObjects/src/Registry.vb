' Loads, edits and saves one registry setting through a data access component. A setting has a
' key, a type and one slot per kind of value. Load reads the row for a key. When a parent ID is
' set, Load also reads a parent-specific value and puts it over the matching typed slot. For
' list-style types, Load then builds the drop-down data. Save sends every slot back, plus the
' parent value as text when a parent is set, and it throws if the database reports no success.
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals


Public Class Registry
    Inherits TELLERAObject

#Region " Enumerations "
    Public Enum RegistryType
        'these types match the grid types in the Data Access Component
        Text = 1
        Number = 2
        [Date] = 3
        [DoubleValue] = 4
        YesNo = 5
        ComboBox = 6
        AIUDaysOfWeek = 7
        Color = 8
        ComboBoxFromString = 9
        Memo = 10
        GroupSearch = 11
        Email = 12
        Image = 13
    End Enum
#End Region

#Region " Constants "
    Private Const intCategoryNoneID As Integer = -999
#End Region

#Region " Structures "
    ''' <summary>
    ''' Holds the current setting with one slot per value kind. Load fills every slot from the row,
    ''' and Save sends Text, Number, DoubleValue, Memo and DisplayValue on each update, whatever
    ''' Type is.
    ''' </summary>
    Private Structure stcRegistry
        Dim KeyValue As String
        Dim Description As String
        Dim Type As RegistryType
        Dim Text As String
        Dim [Number] As Integer
        Dim [Date] As DateTime
        Dim [DoubleValue] As Double
        Dim Memo As String
        Dim DisplayValue As String
        ''' <summary>
        ''' Filled only by GetComboBoxData during Load, and only for ComboBox, YesNo and
        ''' ComboBoxFromString types.
        ''' </summary>
        Dim [ComboBoxData] As DataView
        ''' <summary>
        ''' Raw ComboBoxValues text from the row. For ComboBoxFromString it is split on semicolons
        ''' into alternating ID and description entries.
        ''' </summary>
        Dim [ComboBoxString] As String
        Dim UseGlobal As Boolean
    End Structure
#End Region

#Region " Private Variables "
    Private stcCurrentRegistry As stcRegistry
    ''' <summary>
    ''' Created fresh at the start of each Load and Save, then disposed and cleared at the end, so
    ''' it holds no connection between calls.
    ''' </summary>
    Private dac As DataAccessComponent
    ''' <summary>
    ''' Zero means a global setting. Any other value makes Load and Save add the parent parameters
    ''' and the parent-value handling.
    ''' </summary>
    Private intParentID As Integer
    Private intParentTypeID As Constants.ParentType
    ''' <summary>
    ''' Holds the parent-specific value as text. Load parses it into the slot that matches Type, and
    ''' Save rebuilds it from that slot.
    ''' </summary>
    Private strParentRegistryValue As String
    Private blnParentRegistryValueExists As Boolean
    ''' <summary>
    ''' When True, Save returns True at once without touching the database.
    ''' </summary>
    Private blnBypassSave As Boolean
#End Region

#Region " Public Properties "
    Public Property KeyValue() As String
        Get
            Return stcCurrentRegistry.KeyValue
        End Get
        Set(ByVal Value As String)
            stcCurrentRegistry.KeyValue = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return stcCurrentRegistry.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentRegistry.Description = Value
        End Set
    End Property

    Public Property Type() As RegistryType
        Get
            Return stcCurrentRegistry.Type
        End Get
        Set(ByVal Value As RegistryType)
            stcCurrentRegistry.Type = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return stcCurrentRegistry.Text
        End Get
        Set(ByVal Value As String)
            stcCurrentRegistry.Text = Value
        End Set
    End Property

    Public Property [Number]() As Integer
        Get
            Return stcCurrentRegistry.Number
        End Get
        Set(ByVal Value As Integer)
            stcCurrentRegistry.Number = Value
        End Set
    End Property

    Public Property [Date]() As DateTime
        Get
            Return stcCurrentRegistry.Date
        End Get
        Set(ByVal Value As DateTime)
            stcCurrentRegistry.Date = Value
        End Set
    End Property

    Public Property [DoubleValue]() As Double
        Get
            Return stcCurrentRegistry.DoubleValue
        End Get
        Set(ByVal Value As Double)
            stcCurrentRegistry.DoubleValue = Value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return stcCurrentRegistry.Memo
        End Get
        Set(ByVal Value As String)
            stcCurrentRegistry.Memo = Value
        End Set
    End Property

    Public Property DisplayValue() As String
        Get
            Return stcCurrentRegistry.DisplayValue
        End Get
        Set(ByVal Value As String)
            stcCurrentRegistry.DisplayValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only because it is derived from Type, KeyValue, Number and ComboBoxString each time
    ''' Load runs.
    ''' </summary>
    Public ReadOnly Property ComboBoxData() As DataView
        Get
            Return stcCurrentRegistry.ComboBoxData
        End Get
    End Property

    Public ReadOnly Property ComboBoxString() As String
        Get
            Return stcCurrentRegistry.ComboBoxString
        End Get
    End Property

    Public Property ParentRegistryValue() As String
        Get
            Return strParentRegistryValue
        End Get
        Set(ByVal Value As String)
            strParentRegistryValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Set only by Load in parent mode, from the row's ValueExists column.
    ''' </summary>
    Public ReadOnly Property ParentValueExists() As Boolean
        Get
            Return blnParentRegistryValueExists
        End Get
    End Property

    Public Property UseGlobal() As Boolean
        Get
            Return stcCurrentRegistry.UseGlobal
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRegistry.UseGlobal = Value
        End Set
    End Property

    Public Property BypassSave() As Boolean
        Get
            Return blnBypassSave
        End Get
        Set(ByVal Value As Boolean)
            blnBypassSave = Value
        End Set
    End Property
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New("Registry", "tellera_ADM_Registry_Edit")
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor first, so the base setup runs before the parent ID
    ''' and parent type are stored.
    ''' </summary>
    Public Sub New(ByVal intParent As Integer, ByVal intParentType As Constants.ParentType)
        Me.New()
        intParentID = intParent
        intParentTypeID = intParentType
    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Picks the drop-down source. YesNo always gets the local yes/no list, and ComboBoxFromString
    ''' is parsed from ComboBoxString. Every other type is matched by key, and a key with no case
    ''' leaves ComboBoxData as it was.
    ''' </summary>
    Private Sub GetComboBoxData()
        ' Uses routine from LocalList or the List class to obtain the combobox data
        If stcCurrentRegistry.Type = RegistryType.YesNo Then
            stcCurrentRegistry.ComboBoxData = LocalList.YesNo
        Else
            If stcCurrentRegistry.Type = RegistryType.ComboBoxFromString Then
                Dim dtbI As DataTable
                Dim drwRow As DataRow
                Dim dviView As DataView
                ' Builds a two-column table (Description, ID) behind a new view, so the result
                ' binds like the list views used in the other branches.
                dtbI = New DataTable("Data")
                drwRow = Nothing
                dviView = New DataView
                Dim blnID As Boolean = True
                dviView.Table = dtbI

                dtbI.Columns.Add("Description", System.Type.GetType("System.String"))
                dtbI.Columns.Add("ID", System.Type.GetType("System.Int32"))

                Dim strValue As String
                ' Values alternate ID then description. For example, "1;Red;2;Blue" gives rows (ID
                ' 1, Red) and (ID 2, Blue). A trailing ID with no description stays in an unadded
                ' row and is dropped.
                For Each strValue In stcCurrentRegistry.ComboBoxString.Split(New Char() {";"c})
                    If blnID Then
                        blnID = False
                        If drwRow Is Nothing Then
                            drwRow = dtbI.NewRow
                        End If
                        ' The string is converted to Int32 by the ID column's type when it is
                        ' assigned.
                        drwRow("ID") = strValue
                    Else
                        drwRow("Description") = strValue
                        ' A row is added only after its description arrives. A fresh row is then
                        ' prepared for the next ID.
                        dtbI.Rows.Add(drwRow)
                        drwRow = dtbI.NewRow
                        blnID = True
                    End If
                Next
                stcCurrentRegistry.ComboBoxData = dviView
            Else
                ' Keys are matched exactly and case-sensitively as stored. Several keys share one
                ' list where they list the same kind of item.
                Select Case stcCurrentRegistry.KeyValue
                    ' LOCAL LIST
                    Case "BillBySOCtl"
                        stcCurrentRegistry.ComboBoxData = LocalList.ServiceOrderEndTimes
                    Case "BillingReferenceValidation", "PONumberValidation"
                        stcCurrentRegistry.ComboBoxData = LocalList.Validations
                    Case "DefaultResBlkID"
                        stcCurrentRegistry.ComboBoxData = LocalList.ResourceBlocks(False)
                    Case "DefaultResInvCatID"
                        stcCurrentRegistry.ComboBoxData = List.Categories(True, True, True, False, False, False, False, False, True)

                    ' TELLERA LIST
                    Case "SOFormsNoteCategoryID"
                        stcCurrentRegistry.ComboBoxData = List.Categories(False, False, False, False, False, False, True, False, True)
                    Case "DefaultRoundingMethod"
                        stcCurrentRegistry.ComboBoxData = LocalList.BillingRoundingMethods
                    Case "DefaultStatusID", "KIOSK_StatusID"
                        ' These status lists receive the current Number, which Load has already
                        ' replaced with the parent value when one exists.
                        stcCurrentRegistry.ComboBoxData = List.Statuses(True, True, False, True, True, True, True, stcCurrentRegistry.Number, 0)
                    Case "KIOSK_CancelStatusID"
                        stcCurrentRegistry.ComboBoxData = List.Statuses(True, True, False, False, False, False, True, stcCurrentRegistry.Number, 0)
                    Case "KIOSK_ConflictStatusID"
                        stcCurrentRegistry.ComboBoxData = List.Statuses(True, True, False, False, True, True, True, stcCurrentRegistry.Number, 0)
                    Case "ServerTimeZone"
                        stcCurrentRegistry.ComboBoxData = List.TimeZones(True)
                    Case "RoomDisplay"
                        stcCurrentRegistry.ComboBoxData = LocalList.RoomDisplays
                    Case "BuildingDisplay"
                        stcCurrentRegistry.ComboBoxData = LocalList.BuildingDisplays
                    Case "ReportRoomDescriptionFormat"
                        stcCurrentRegistry.ComboBoxData = LocalList.ReportRoomDescriptions
                    Case "CalendarInquiryPrintFormat"
                        stcCurrentRegistry.ComboBoxData = List.CalendarFormats
                    Case "DefaultGroupRatePlanID"
                        ' The first argument is the negation of the rate-plan-required setting,
                        ' read from the global settings at the time Load runs.
                        stcCurrentRegistry.ComboBoxData = List.RatePlans(Not Variables.TELLERASettings.RatePlanRequired, stcCurrentRegistry.Number)
                    Case "DefaultSOTimeandCount"
                        stcCurrentRegistry.ComboBoxData = LocalList.DefaultSOTimesAndCount
                    Case "VEMS_User_WebTemplate"
                        stcCurrentRegistry.ComboBoxData = List.WebSecurityTemplates(False, True)
                    Case "VEMS_User_BuildingId"
                        stcCurrentRegistry.ComboBoxData = List.Buildings(True, False)
                    Case "VEMS_User_EventTypeId", "KIOSK_EventTypeID", "CampusDefaultEventTypeID", "CampusFinalExamEventTypeID"
                        stcCurrentRegistry.ComboBoxData = List.EventTypes(True)
                    Case "VEMS_ReservationSource", "KIOSK_ReservationSource", "CampusDefaultReservationSourceID"
                        stcCurrentRegistry.ComboBoxData = List.ReservationSources(True)
                    Case "VEMS_ReservationComment"
                        ' Appends a "(none)" row with ID 0 and Active 1 to the table behind the
                        ' view, so a stored Number of 0 has a matching entry.
                        Dim dviComments As DataView = List.CommentTypes(False, False)
                        Dim drwComment As DataRow = dviComments.Table.NewRow
                        drwComment("Description") = "(none)"
                        drwComment("ID") = 0
                        drwComment("Active") = 1
                        dviComments.Table.Rows.Add(drwComment)
                        stcCurrentRegistry.ComboBoxData = dviComments
                    Case "SMTPMode"
                        stcCurrentRegistry.ComboBoxData = LocalList.SMTPModes
                    Case "VEMS_EmailHeader"
                        stcCurrentRegistry.ComboBoxData = List.Messages(True)
                    Case "CampusDefaultSetupTypeID"
                        stcCurrentRegistry.ComboBoxData = List.SetupTypes(True, False, False, stcCurrentRegistry.Number)
                    Case "KIOSK_DefaultPage"
                        stcCurrentRegistry.ComboBoxData = List.KioskMenus
                    Case "VEMS_DefaultRatePlanID"
                        stcCurrentRegistry.ComboBoxData = List.RatePlans(True)
                    Case "CampusDefaultCancelReasonID"
                        stcCurrentRegistry.ComboBoxData = List.CancelReasons(True)
                    Case "CampusAutoSyncUserID"
                        stcCurrentRegistry.ComboBoxData = List.Users(True, False)
                    ' All ten course UDF type keys share the same text-only list, which is fetched
                    ' again for each key.
                    Case "CampusCourseUDFTypeID1", "CampusCourseUDFTypeID2", "CampusCourseUDFTypeID3", "CampusCourseUDFTypeID4", "CampusCourseUDFTypeID5", "CampusCourseUDFTypeID6",
                         "CampusCourseUDFTypeID7", "CampusCourseUDFTypeID8", "CampusCourseUDFTypeID9", "CampusCourseUDFTypeID10"
                        ' report text based UDF types
                        stcCurrentRegistry.ComboBoxData = CourseUDFsTextOnly()
                    Case "VEMS_DefaultCancelReason"
                        stcCurrentRegistry.ComboBoxData = List.CancelReasons(True)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses its own short-lived component, separate from the dac field, and disposes it before
    ''' returning the view.
    ''' </summary>
    Private Function CourseUDFsTextOnly() As DataView
        ' Uses the data access component to retrieve a data view of the text based course UDF types
        ' Returns the data view
        Dim dtaData As DataView
        Dim dacData As DataAccessComponent

        dacData = New DataAccessComponent
        dtaData = dacData.Retrieve("tellera_CAM_List_UDFDefinitions_TextTypeOnly", "Description")
        dacData.Dispose()

        Return dtaData

    End Function

#End Region

#Region " Overridden Public Methods "
    Public Overloads Overrides Sub Load(ByVal intID As Integer)
        Me.Load(0.ToString)
    End Sub

    ''' <summary>
    ''' Order matters here. The row is read and the reader closed. The parent value then replaces
    ''' the typed slot. Only after that is the combo data built, so list calls that take Number get
    ''' the effective value.
    ''' </summary>
    Public Overloads Sub Load(ByVal KeyValue As String)
        ' Uses the data access component to retrieve data for a registry setting
        ' Uses the data to set the private variables of the class
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim drdData As DataTableReader

        dac = New DataAccessComponent

        prmCollection = dac.ParameterCollection
        prmCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        ' The key is passed as given. In parent mode the parent ID and type are added too, so the
        ' procedure can return Value and ValueExists.
        prmCollection.Add("@KeyValue", SqlDbType.NVarChar).Value = KeyValue

        If intParentID <> 0 Then
            prmCollection.Add("@ParentID", SqlDbType.Int).Value = intParentID
            prmCollection.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
        End If

        drdData = dac.ExecuteReader(Me.StoredProcedure, prmCollection)
        ' Sets the base object's Columns from the schema that the same procedure and parameters
        ' return.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, prmCollection)

        If drdData.Read Then
            ' KeyValue, Description and Type are assigned directly. The nullable columns go
            ' through Nz, so DBNull becomes an empty string, 0, or the default DateTime.
            stcCurrentRegistry.KeyValue = drdData.Item("KeyValue")
            stcCurrentRegistry.Description = drdData.Item("Description")
            stcCurrentRegistry.Type = drdData.Item("Type")
            stcCurrentRegistry.Text = Functions.Nz(drdData.Item("Text"), String.Empty)
            stcCurrentRegistry.Number = Functions.Nz(drdData.Item("Number"), 0)
            stcCurrentRegistry.Date = Functions.Nz(drdData.Item("Date"), Nothing)
            stcCurrentRegistry.DoubleValue = Functions.Nz(drdData.Item("DoubleValue"), 0)
            stcCurrentRegistry.Memo = Functions.Nz(drdData.Item("Memo"), String.Empty)
            stcCurrentRegistry.DisplayValue = Functions.Nz(drdData.Item("DisplayValue"), String.Empty)
            ' Value and ValueExists are read only in parent mode. Otherwise the parent fields keep
            ' whatever they held before.
            If intParentID <> 0 Then
                strParentRegistryValue = Functions.Nz(drdData.Item("Value"), String.Empty)
                blnParentRegistryValueExists = drdData.Item("ValueExists")
                stcCurrentRegistry.UseGlobal = Not blnParentRegistryValueExists
            End If

            Me.DateAdded = Functions.Nz(drdData.Item("DateAdded"), Nothing)
            Me.AddedBy = Functions.Nz(drdData.Item("AddedBy"), String.Empty)
            Me.DateChanged = Functions.Nz(drdData.Item("DateChanged"), Nothing)
            Me.ChangedBy = Functions.Nz(drdData.Item("ChangedBy"), String.Empty)
            stcCurrentRegistry.ComboBoxString = Functions.Nz(drdData.Item("ComboBoxValues"), String.Empty)
            drdData.Close()

            ' The parent value overrides the slot that matches Type. Number, YesNo and both combo
            ' types parse it with CInt, and Date uses CDate. Other types such as DoubleValue,
            ' Color or Email keep their global value.
            If blnParentRegistryValueExists Then
                Select Case stcCurrentRegistry.Type
                    Case RegistryType.Number, RegistryType.YesNo, RegistryType.ComboBox, RegistryType.ComboBoxFromString
                        stcCurrentRegistry.Number = CInt(strParentRegistryValue)
                    Case RegistryType.Date
                        stcCurrentRegistry.Date = CDate(strParentRegistryValue)
                    Case RegistryType.Memo
                        stcCurrentRegistry.Memo = strParentRegistryValue
                    Case RegistryType.Text
                        stcCurrentRegistry.Text = strParentRegistryValue
                End Select
            End If
        End If

        ' Only the list-style types need drop-down data. For other types ComboBoxData keeps its
        ' previous value.
        If stcCurrentRegistry.Type = RegistryType.ComboBox OrElse stcCurrentRegistry.Type = RegistryType.YesNo OrElse stcCurrentRegistry.Type = RegistryType.ComboBoxFromString Then
            GetComboBoxData()
        End If

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        drdData = Nothing

    End Sub

    ''' <summary>
    ''' Reloads the global settings after a successful save.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        ' Uses the data access component to update the registry setting
        Return Save(True)
    End Function

    ''' <summary>
    ''' Sends an update with every typed slot, the truncated display value and the current user
    ''' name. In parent mode it also sends the parent value as text. It returns True or throws, and
    ''' never returns False.
    ''' </summary>
    Public Overloads Function Save(ByVal blnReloadSettings As Boolean) As Boolean
        ' Uses the data access component to update the registry setting
        Dim intSuccess As Integer
        If blnBypassSave = True Then
            Return True
        End If

        ' Uses a new component for this save, built with the True argument, and disposes it before
        ' the result is checked.
        dac = New DataAccessComponent(True)
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim drdData As DataTableReader

        prmCollection = dac.ParameterCollection

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Update
        prmCollection.Add("@KeyValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.KeyValue
        prmCollection.Add("@Text", SqlDbType.NVarChar).Value = stcCurrentRegistry.Text
        prmCollection.Add("@Number", SqlDbType.Int).Value = stcCurrentRegistry.Number
        ' In VB, comparing a DateTime with Nothing compares it with the default DateTime. An unset
        ' date therefore leaves @Date out of the parameters completely.
        If stcCurrentRegistry.Date <> Nothing Then
            prmCollection.Add("@Date", SqlDbType.DateTime).Value = stcCurrentRegistry.Date
        End If
        prmCollection.Add("@DoubleValue", SqlDbType.Float).Value = stcCurrentRegistry.DoubleValue
        prmCollection.Add("@Memo", SqlDbType.NVarChar).Value = stcCurrentRegistry.Memo
        ' Display values longer than 64 characters are cut. For example, a 70-character value
        ' sends only its first 64 characters.
        If stcCurrentRegistry.DisplayValue.Length > 64 Then
            prmCollection.Add("@DisplayValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.DisplayValue.Substring(0, 64)
        Else
            prmCollection.Add("@DisplayValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.DisplayValue
        End If
        prmCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
        If intParentID <> 0 Then
            prmCollection.Add("@ParentID", SqlDbType.Int).Value = intParentID
            prmCollection.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID
            prmCollection.Add("@UseGlobal", SqlDbType.Bit).Value = stcCurrentRegistry.UseGlobal
            ' Builds the text form of the parent value from the slot that matches Type, the
            ' reverse of the parsing in Load. A type with no case sends no @ParentRegistryValue.
            Select Case stcCurrentRegistry.Type
                Case RegistryType.Number, RegistryType.YesNo, RegistryType.ComboBox, RegistryType.ComboBoxFromString
                    prmCollection.Add("@ParentRegistryValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.Number
                Case RegistryType.Date
                    Dim areParameters = prmCollection.Add("@ParentRegistryValue", SqlDbType.NVarChar)
                    ' The format sets seconds to zero. For example, 3 Jan 2024 at 14:05:37 becomes
                    ' "1/3/2024 2:05:00 PM", which CDate in Load can parse back.
                    areParameters.Value = stcCurrentRegistry.Date.ToString("M/d/yyyy h:mm:00 tt")
                Case RegistryType.Memo
                    prmCollection.Add("@ParentRegistryValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.Memo
                Case RegistryType.Text
                    prmCollection.Add("@ParentRegistryValue", SqlDbType.NVarChar).Value = stcCurrentRegistry.Text
            End Select
        End If

        drdData = dac.ExecuteReader(Me.StoredProcedure, prmCollection)
        If drdData.Read Then
            ' intSuccess stays 0 if the procedure returns no row, so an empty result is treated
            ' the same as a failed update.
            intSuccess = drdData.Item("Success")
            drdData.Close()
        End If

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        drdData = Nothing

        If intSuccess = 0 Then
            ' Marks the object invalid before throwing, and passes the shared exception object as
            ' the inner exception.
            Invalid = True
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
        Else
            ' This runs only after a successful save. Passing False leaves
            ' Variables.TELLERASettings as they were loaded before this save.
            If blnReloadSettings Then Variables.TELLERASettings.Load()
            ' This one key also copies Number into the ExcludeFromServicesIndicator column of the
            ' category row with that fixed ID, after the settings reload.
            If stcCurrentRegistry.KeyValue = "ServicesIndicatorExcludesRoomCharge" Then
                dac = New DataAccessComponent
                dac.Execute("UPDATE tblCategory SET ExcludeFromServicesIndicator = " & stcCurrentRegistry.Number & " WHERE ID = 2147483647")
                dac.Dispose()
                dac = Nothing
            End If
            Return True
        End If

    End Function

    Public Overrides Function Delete(ByVal intID As Integer) As Boolean
        Dim blnSuccess As Boolean
        Return blnSuccess

    End Function


#End Region

End Class
