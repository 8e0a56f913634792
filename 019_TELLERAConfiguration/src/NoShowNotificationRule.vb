' Loads, validates, saves and deletes one no-show notification rule through the class's stored
' procedure, choosing the operation with an @EditType parameter. Load reads the rule row and its
' column schema, then fills four DataViews of rooms, statuses, event types and group types linked
' to the rule. Validated walks the schema that Load stores in Columns, and Save relies on
' Validated and on those DataViews, so Load comes first. Save writes the main row before the child
' links, because each link is keyed by the rule ID, which a new rule gets only from that first
' write.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects

Public Class NoShowNotificationRule
    Inherits TELLERAObject


    ''' <summary>
    ''' Shared by Load, Save and Delete; each creates a new one and disposes it. The child save
    ''' routines declare their own local dac, which hides this field.
    ''' </summary>
    Private dac As DataAccessComponent

    Public Property Description As String
    Public Property HeaderID As Integer
    Public Property FooterID As Integer
    Public Property SendEmail As Boolean
    Public Property ChangeStatus As Boolean
    Public Property StatusID As Integer
    Public Property CancelReasonID As Integer
    Public Property Minutes As Integer
    Public Property ProcessAfterBookingStarts As Boolean
    Public Property IncludeVirtualLink As Boolean
    Public Property IncludeCancelLink As Boolean
    Public Property IncludeCheckInLink As Boolean
    Public Property EmailGroup As Boolean
    Public Property EmailContact As Boolean
    Public Property EmailAltContact As Boolean
    Public Property EmailWebUser As Boolean
    Public Property EmailFrom As String
    Public Property EmailSubjectLine As String
    Public Property Rooms As DataView
    Public Property Statuses As DataView
    Public Property EventTypes As DataView
    Public Property GroupTypes As DataView
    Public Property Copy As Boolean

    ''' <summary>
    ''' Defaults for a new rule: active, sending email, and addressed to the group.
    ''' </summary>
    Public Sub New()
        MyBase.New("Check-in Notification Rule", "tellera_CFG_NoShowNotificationRule_Edit")
        Active = True
        SendEmail = True
        EmailGroup = True
    End Sub

    ''' <summary>
    ''' If no row comes back, the properties keep their current values, including ID, and the child
    ''' lists are still loaded for that ID.
    ''' </summary>
    Public Overrides Sub Load(ByVal intRuleID As Integer)

        dac = New DataAccessComponent

        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        With params
            .Add("@EditType", SqlDbType.Int).Value = EditType.Read
            .Add("@ID", SqlDbType.Int).Value = intRuleID
        End With

        Dim reader As DataTableReader = dac.ExecuteReader(StoredProcedure, params)
        ' Holds each column's ColumnName, AllowDBNull and ColumnSize, which Validated reads to
        ' decide required fields and maximum lengths.
        Columns = dac.GetSchemaTable(StoredProcedure, params)

        If reader.Read Then

            ' Columns without Nz are assigned directly, so a database null in any of them raises a
            ' cast error instead of loading.
            ID = reader("ID")
            Description = reader("Description")
            HeaderID = reader("HeaderID")
            FooterID = reader("FooterID")
            SendEmail = reader("SendEmail")
            ChangeStatus = reader("ChangeStatus")
            StatusID = reader("StatusID")
            CancelReasonID = reader("CancelReasonID")
            Minutes = reader("Minutes")
            ProcessAfterBookingStarts = reader("ProcessAfterBookingStarts")
            IncludeVirtualLink = reader("IncludeVirtualLink")
            IncludeCancelLink = reader("IncludeCancelLink")
            IncludeCheckInLink = reader("IncludeCheckInLink")
            EmailGroup = reader("EmailGroup")
            EmailContact = reader("EmailContact")
            EmailAltContact = reader("EmailAltContact")
            EmailWebUser = reader("EmailWebUser")
            ' Nz turns a null subject line or sender into an empty string.
            EmailSubjectLine = Nz(reader("EmailSubjectLine"), String.Empty)
            EmailWebUser = reader("EmailWebUser")
            EmailFrom = Nz(reader("EmailFrom"), String.Empty)
            EmailSubjectLine = Nz(reader("EmailSubjectLine"), String.Empty)

            Active = reader("Active")
            AddedBy = reader("AddedBy")
            DateAdded = reader("DateAdded")
            ChangedBy = reader("ChangedBy")
            DateChanged = reader("DateChanged")
            ChangeCounter = reader("ChangeCounter")

        End If
        reader.Close()

        ' Loaded after the reader is closed, keyed by the rule ID just read. The rooms list also
        ' receives the current user's ID.
        Rooms = List.Rooms(RoomParentType.CheckInNotificationRule, ID, 0, TELLERAUser.ID)
        Statuses = List.Statuses(StatusParentType.CheckInNotificationRule, ID)
        EventTypes = List.EventTypes(EventTypeParentType.CheckInNotificationRule, ID)
        GroupTypes = List.GroupTypes(GroupTypeParentType.CheckInNotificationRule, ID)

        dac.Dispose()
        dac = Nothing
        params = Nothing
        reader = Nothing

    End Sub

    ''' <summary>
    ''' Returns False if validation fails, throws if the procedure reports failure, and returns True
    ''' only after the main row and all child links are written.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)

        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        Dim intEditType As Integer

        If Validated() Then

            With params
                ' An ID of zero marks a rule that has never been saved, so it is inserted; any
                ' other ID updates the existing row.
                If ID = 0 Then
                    intEditType = EditType.Add
                Else
                    intEditType = EditType.Edit
                End If

                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@Description", SqlDbType.NVarChar).Value = Description
                .Add("@HeaderID", SqlDbType.Int).Value = HeaderID
                .Add("@FooterID", SqlDbType.Int).Value = FooterID
                .Add("@SendEmail", SqlDbType.Bit).Value = SendEmail
                .Add("@ChangeStatus", SqlDbType.Bit).Value = ChangeStatus
                .Add("@StatusID", SqlDbType.Int).Value = StatusID
                .Add("@CancelReasonID", SqlDbType.Int).Value = CancelReasonID
                .Add("@Minutes", SqlDbType.Int).Value = Minutes
                .Add("@ProcessAfterBookingStarts", SqlDbType.Bit).Value = ProcessAfterBookingStarts
                .Add("@IncludeVirtualLink", SqlDbType.Bit).Value = IncludeVirtualLink
                .Add("@IncludeCancelLink", SqlDbType.Bit).Value = IncludeCancelLink
                .Add("@IncludeCheckInLink", SqlDbType.Bit).Value = IncludeCheckInLink
                .Add("@EmailGroup", SqlDbType.Bit).Value = EmailGroup
                .Add("@EmailContact", SqlDbType.Bit).Value = EmailContact
                .Add("@EmailAltContact", SqlDbType.Bit).Value = EmailAltContact
                .Add("@EmailWebUser", SqlDbType.Bit).Value = EmailWebUser
                .Add("@EmailFrom", SqlDbType.NVarChar).Value = EmailFrom
                .Add("@EmailSubjectLine", SqlDbType.NVarChar).Value = EmailSubjectLine
                .Add("@Active", SqlDbType.Bit).Value = Active
                ' The change counter lets the procedure detect that another user saved the record
                ' since it was loaded.
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            End With

            Dim reader As DataTableReader = dac.ExecuteReader(StoredProcedure, params)

            Dim nResult As Integer

            ' An insert returns the new key in NextCounter. For example, NextCounter 57 sets ID to
            ' 57 and nResult to 1, while 0 leaves nResult at 0. An update returns Success instead.
            ' If no row comes back in either case, nResult stays 0 and the save fails.
            If intEditType = EditType.Add Then
                If reader.Read Then
                    ID = reader("NextCounter")
                    reader.Close()
                    nResult = IIf(ID > 0, 1, 0)
                End If
            Else
                If reader.Read Then
                    nResult = reader("Success")
                    reader.Close()
                End If
            End If

            ' The component is disposed before the throw because the throw leaves the method and
            ' skips the cleanup below.
            If nResult = 0 Then

                Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)

            Else

                ' When saving as a copy, every filter is cleared so all rows are visited, and each
                ' OriginalValue is zeroed. The later filter OriginalValue <> Selected then matches
                ' every selected row, and each one is added for the new rule ID. For example, a
                ' room selected on the source rule has OriginalValue 1 and Selected 1; after
                ' zeroing it differs and is inserted. Unselected rows stay 0 = 0 and are skipped.
                If Copy Then

                    Rooms.RowFilter = String.Empty
                    Statuses.RowFilter = String.Empty
                    EventTypes.RowFilter = String.Empty
                    GroupTypes.RowFilter = String.Empty

                    For Each row As DataRowView In Rooms
                        row("OriginalValue") = 0
                    Next
                    For Each row As DataRowView In Statuses
                        row("OriginalValue") = 0
                    Next
                    For Each row As DataRowView In EventTypes
                        row("OriginalValue") = 0
                    Next
                    For Each row As DataRowView In GroupTypes
                        row("OriginalValue") = 0
                    Next

                    ' Commits the zeroed OriginalValue edits as the tables' current values.
                    Rooms.Table.AcceptChanges()
                    Statuses.Table.AcceptChanges()
                    EventTypes.Table.AcceptChanges()
                    GroupTypes.Table.AcceptChanges()

                End If

                ' Child links are written only after the main row succeeds, so they use the final
                ' ID, including a newly assigned one.
                SaveChildren.Rooms(Me)
                SaveEventTypes()
                SaveGroupTypes()
                SaveStatuses()
                dac.Dispose()
                dac = Nothing
                params = Nothing
                reader = Nothing

                Return True

            End If

        End If

        ' Reached only when validation fails; nothing has been sent to the database.
        dac.Dispose()
        dac = Nothing
        Return False

    End Function
    ''' <summary>
    ''' Writes only the event types whose selection changed. A row with Selected nonzero becomes an
    ''' Add, and a row with Selected zero becomes a Delete. For example, OriginalValue 1 with
    ''' Selected 0 removes the link, and rows with equal values send no call.
    ''' </summary>
    Private Sub SaveEventTypes()

        Dim dac As New DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        With params

            ' The filter stays on the DataView after this routine returns.
            EventTypes.RowFilter = "OriginalValue <> Selected"

            For Each row As DataRowView In EventTypes

                ' The same parameter collection is reused for each row, so it is emptied before
                ' being refilled.
                .Clear()
                .Add("@RuleID", SqlDbType.Int).Value = ID
                .Add("@EventTypeID", SqlDbType.Int).Value = row("ID")
                If row("Selected") <> 0 Then
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Add
                Else
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                End If
                dac.Execute("tellera_CFG_NoShowNotificationRule_Edit_EventTypes", params)

            Next

        End With

        dac.Dispose()
        dac = Nothing
        params = Nothing

    End Sub
    ''' <summary>
    ''' Same change-only scheme as SaveEventTypes, applied to group types and their own procedure.
    ''' </summary>
    Private Sub SaveGroupTypes()

        Dim dac As New DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        With params

            ' The filter stays on the DataView after this routine returns.
            GroupTypes.RowFilter = "OriginalValue <> Selected"

            For Each row As DataRowView In GroupTypes

                ' The same parameter collection is reused for each row, so it is emptied before
                ' being refilled.
                .Clear()
                .Add("@RuleID", SqlDbType.Int).Value = ID
                .Add("@GroupTypeID", SqlDbType.Int).Value = row("ID")
                If row("Selected") <> 0 Then
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Add
                Else
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                End If
                dac.Execute("tellera_CFG_NoShowNotificationRule_Edit_GroupTypes", params)

            Next

        End With

        dac.Dispose()
        dac = Nothing
        params = Nothing

    End Sub
    ''' <summary>
    ''' Same change-only scheme as SaveEventTypes, applied to statuses and their own procedure.
    ''' </summary>
    Private Sub SaveStatuses()

        Dim dac As New DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        With params

            ' The filter stays on the DataView after this routine returns.
            Statuses.RowFilter = "OriginalValue <> Selected"

            For Each row As DataRowView In Statuses

                ' The same parameter collection is reused for each row, so it is emptied before
                ' being refilled.
                .Clear()
                .Add("@RuleID", SqlDbType.Int).Value = ID
                .Add("@StatusID", SqlDbType.Int).Value = row("ID")
                If row("Selected") <> 0 Then
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Add
                Else
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                End If
                dac.Execute("tellera_CFG_NoShowNotificationRule_Edit_Statuses", params)

            Next

        End With

        dac.Dispose()
        dac = Nothing
        params = Nothing

    End Sub

    ''' <summary>
    ''' Deletes the rule identified by the argument rather than by the loaded ID.
    ''' </summary>
    Public Overrides Function Delete(intRuleID As Integer) As Boolean

        dac = New DataAccessComponent(True)

        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        With params

            ' If the user declines the confirmation, nothing is executed and False is returned.
            If Messages.VerifyDelete(Name) Then

                .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intRuleID

                Dim nResult As Integer = dac.Execute(StoredProcedure, params)

                ' A result of zero from Execute is treated as failure and thrown. Any other value
                ' counts as success.
                If nResult = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", TELLERAException)
                Else

                    dac.Dispose()
                    dac = Nothing
                    params = Nothing

                    Return True

                End If
            End If
        End With

        dac.Dispose()
        dac = Nothing
        Return False

    End Function

    ''' <summary>
    ''' Checks only the columns named below, taking required-ness and length limits from the schema
    ''' Load captured. Collected errors are shown to the user before False is returned.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        ' The base result is ignored; only ErrorList decides the outcome below.
        MyBase.Validated()

        For Each row As System.Data.DataRow In Columns.Rows
            Select Case row("ColumnName").ToString
                Case "Description"
                    Functions.ValidateFieldString(Description, "Description", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)
                    ' The duplicate check passes the rule's own ID so that re-saving an existing
                    ' rule does not flag its own description.
                    Functions.CheckForDuplicates("tblNoShowNotificationRule", "Description", Description, "ID", ID.ToString, ErrorList)
                Case "EmailFrom"
                    Functions.ValidateFieldString(EmailFrom, "Email From", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)
                Case "EmailSubjectLine"
                    Functions.ValidateFieldString(EmailSubjectLine, "Email Subject Line", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)
                Case "HeaderID"
                    Functions.ValidateFieldComboBox(HeaderID, "Header Message", ErrorList)
                Case "FooterID"
                    Functions.ValidateFieldComboBox(FooterID, "Footer Message", ErrorList)
                Case "StatusID"
                    Functions.ValidateFieldComboBox(StatusID, "No Show Status", ErrorList)
                    ' A status is required only when the rule changes status. For example,
                    ' ChangeStatus True with StatusID 0 adds this error, while ChangeStatus False
                    ' with StatusID 0 does not.
                    If ChangeStatus AndAlso StatusID = 0 Then
                        ErrorList.Add("No Show Status is required.")
                    End If
                Case "CancelReasonID"
                    Functions.ValidateFieldComboBox(CancelReasonID, "Cancel Reason", ErrorList)
            End Select
            ' Called for every schema column, including those with no check above.
            Me.SetSelectedField(row("ColumnName"))
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            Return False
        Else
            Return True
        End If

    End Function

End Class
