Imports System.Data.SqlClient

Partial Public Class List

#Region " Room "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intUserID As Integer, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime) As DataView

        ' This overload has no building-access flag, so False is passed for blnUserBuildingAccess.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intUserID, _
            False, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime) As DataView

        ' -1 as room type means no GroupingID filter.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            -1, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime) As DataView

        ' Date.MinValue equals Nothing for DateTime, so no date-added filter is applied.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intRoomType, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime, _
            Date.MinValue)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <param name="dteDateAdded">Excludes rooms added before this Date</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime, _
            ByVal dteDateAdded As DateTime) As DataView

        ' -9999 means no room is forced into the list, and False adds no "(none)" row.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intRoomType, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime, _
            dteDateAdded, _
            Constants.EMSIDNothing, _
            False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <param name="dteDateAdded">Excludes rooms added before this Date</param>
    ''' <param name="intIncludeID">Includes a specific Room (used for reservation edit if the room is inactive)</param>
    ''' <param name="blnShowNone">If true, adds the none item to the list</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime, _
            ByVal dteDateAdded As DateTime, _
            ByVal intIncludeID As Integer, _
            ByVal blnShowNone As Boolean) As DataView

        ' The "(none)" row, if added, keeps an empty RoomType.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intRoomType, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime, _
            dteDateAdded, _
            intIncludeID, _
            blnShowNone, _
            False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <param name="dteDateAdded">Excludes rooms added before this Date</param>
    ''' <param name="intIncludeID">Includes a specific Room (used for reservation edit if the room is inactive)</param>
    ''' <param name="blnShowNone">If true, adds the none item to the list</param>
    ''' <param name="blnNoneIsOverrideDescription">If true and an item with the 'none' ID is added, its room type will be set to the override description classification</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime, _
            ByVal dteDateAdded As DateTime, _
            ByVal intIncludeID As Integer, _
            ByVal blnShowNone As Boolean, _
            ByVal blnNoneIsOverrideDescription As Boolean) As DataView

        ' False adds no check-in restriction.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intRoomType, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime, _
            dteDateAdded, _
            intIncludeID, _
            blnShowNone, _
            blnNoneIsOverrideDescription, _
            False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <param name="dteDateAdded">Excludes rooms added before this Date</param>
    ''' <param name="intIncludeID">Includes a specific Room (used for reservation edit if the room is inactive)</param>
    ''' <param name="blnShowNone">If true, adds the none item to the list</param>
    ''' <param name="blnNoneIsOverrideDescription">If true and an item with the 'none' ID is added, its room type will be set to the override description classification</param>
    ''' <param name="requiresCheckInOnly">If true only rooms with requires check in checked are added</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime, _
            ByVal dteDateAdded As DateTime, _
            ByVal intIncludeID As Integer, _
            ByVal blnShowNone As Boolean, _
            ByVal blnNoneIsOverrideDescription As Boolean, _
            ByVal requiresCheckInOnly As Boolean) As DataView

        ' False leaves rooms with sync mailboxes in the list.
        Return Rooms(intBuildingID, _
            blnShowAll, _
            blnShowUserSpecified, _
            blnShowActive, _
            blnShowInactive, _
            intClassification, _
            intRoomType, _
            intUserID, _
            blnUserBuildingAccess, _
            blnUserAccessOnly, _
            blnUserViewAccess, _
            blnExcludeOverrideDescription, _
            intBookingID, _
            dteGMTStartTime, _
            dteGMTEndTime, _
            dteDateAdded, _
            intIncludeID, _
            blnShowNone, _
            blnNoneIsOverrideDescription, _
            requiresCheckInOnly, _
            False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a  list of rooms based on the criteria provided by the various 
    ''' parameters.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="intBuildingID">Integer indicating the ID of the building 
    ''' whose rooms are to be returned. </param>
    ''' <param name="blnShowAll">Flag indicating whether or not items that apply 
    ''' to all (ID = -1) are included in the list. </param>
    ''' <param name="blnShowUserSpecified">Flag indicating whether or not items 
    ''' that apply to user specified (ID = -10) are included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intClassification">Integer value indicating the 
    ''' classification of rooms to be included in the list. </param>
    ''' <param name="intRoomType">Integer value indicating the room type to be filtered on.</param>
    ''' <param name="intUserID">Integer indicating the ID of the user accessing 
    ''' the data. </param>
    ''' <param name="blnUserBuildingAccess">Flag indicating whether the user has 
    ''' access to the building</param>
    ''' <param name="blnUserAccessOnly">Flag indicating whether to only those 
    ''' items to which the user has access are included in the list.</param>
    ''' <param name="dteDateAdded">Excludes rooms added before this Date</param>
    ''' <param name="intIncludeID">Includes a specific Room (used for reservation edit if the room is inactive)</param>
    ''' <param name="blnShowNone">If true, adds the none item to the list</param>
    ''' <param name="blnNoneIsOverrideDescription">If true and an item with the 'none' ID is added, its room type will be set to the override description classification</param>
    ''' <param name="requiresCheckInOnly">If true only rooms with requires check in checked are added</param>
    ''' <param name="excludeEri">If true any rooms that have sync mailboxes will not be shown</param>
    ''' <returns>Dataview of rooms matching the criteria set by the passed 
    ''' parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Rooms(ByVal intBuildingID As Integer, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowUserSpecified As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intClassification As Common.Constants.RoomClassification, _
            ByVal intRoomType As Integer, _
            ByVal intUserID As Integer, _
            ByVal blnUserBuildingAccess As Boolean, _
            ByVal blnUserAccessOnly As Boolean, _
            ByVal blnUserViewAccess As Boolean, _
            ByVal blnExcludeOverrideDescription As Boolean, _
            ByVal intBookingID As Integer, _
            ByVal dteGMTStartTime As DateTime, _
            ByVal dteGMTEndTime As DateTime, _
            ByVal dteDateAdded As DateTime, _
            ByVal intIncludeID As Integer, _
            ByVal blnShowNone As Boolean, _
            ByVal blnNoneIsOverrideDescription As Boolean, _
            ByVal requiresCheckInOnly As Boolean, _
            ByVal excludeEri As Boolean) As DataView

        ' Holds the actual work for all the Rooms overloads. The filter is built in a fixed order,
        ' the stored procedure is called, the "(all)" and "(none)" rows are added, and the
        ' sync-mailbox condition is applied last so it wraps everything before it.
        Dim dtvSource As DataView
        Dim sqlParameters As SqlParameterCollection
        Dim objData As New DataAccessComponent

        sqlParameters = objData.ParameterCollection

        ' The conditions are DataView filter expressions over the returned columns, not SQL sent
        ' to the server. Each block checks for an empty string so the first condition gets no
        ' leading AND.
        Dim sqlFilter As String = String.Empty

        ' -1 is the "(all)" entry. It is hidden unless blnShowAll is set.
        If Not blnShowAll Then sqlFilter = "ID <> -1"
        ' -10 is the user-specified entry. It is hidden unless blnShowUserSpecified is set.
        If Not blnShowUserSpecified Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> -10"
            Else
                sqlFilter &= " AND ID <> -10"
            End If
        End If
        ' Active and inactive each add their own exclusion. With both flags False the filter holds
        ' "Active <> 1 AND Active <> 0", and no stored room with Active 0 or 1 is left.
        If Not blnShowActive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 1"
            Else
                sqlFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 0"
            Else
                sqlFilter &= " AND Active <> 0"
            End If
        End If
        ' For an enum, Nothing is the value 0, so classification 0 adds no RoomType filter. Any
        ' other value is written into the filter as its number.
        If Not intClassification = Nothing Then
            If sqlFilter = String.Empty Then
                sqlFilter = "RoomType = " & intClassification
            Else
                sqlFilter &= " AND RoomType = " & intClassification
            End If
        End If
        If blnUserAccessOnly Then
            If sqlFilter = String.Empty Then
                sqlFilter = "RoomAccess <> 0"
            Else
                sqlFilter &= " AND RoomAccess <> 0"
            End If
        End If
        If blnUserViewAccess Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ViewRoom <> 0"
            Else
                sqlFilter &= " AND ViewRoom <> 0"
            End If
        End If
        ' This removes override-description rooms whatever intClassification asked for. When both
        ' are set to that classification the two conditions contradict and no stored room remains.
        If blnExcludeOverrideDescription Then
            If sqlFilter = String.Empty Then
                sqlFilter = "RoomType <> " & Constants.RoomClassification.OverrideDescription
            Else
                sqlFilter &= " AND RoomType <> " & Constants.RoomClassification.OverrideDescription
            End If
        End If
        ' -1 means no room type. Any other value restricts the list to rooms whose GroupingID
        ' equals it.
        If intRoomType <> -1 Then
            If sqlFilter = String.Empty Then
                sqlFilter = "GroupingID = " & intRoomType
            Else
                sqlFilter &= " AND GroupingID = " & intRoomType
            End If
        End If
        ' A DateTime compared with Nothing tests against Date.MinValue, so Date.MinValue means no
        ' date-added filter. The date is written into the filter as quoted text produced by the
        ' default date-to-string conversion, and the filter expression reads it back as a date.
        If dteDateAdded <> Nothing Then
            If sqlFilter = String.Empty Then
                sqlFilter = "DateAdded >= '" & dteDateAdded & "'"
            Else
                sqlFilter &= " AND DateAdded >= '" & dteDateAdded & "'"
            End If
        End If
        If requiresCheckInOnly Then
            If sqlFilter = String.Empty Then
                ' The OR keeps the "(all)" row in the list. When that row is added below, it gets
                ' no RequiresCheckIn value, and a comparison against a null column is never true.
                ' Without this clause, selecting check-in rooms would hide "(all)". The RoomType,
                ' GroupingID and DateAdded filters have no such clause, so they act on that row as
                ' on any other.
                sqlFilter = "(RequiresCheckIn <> 0 OR ID = " & Constants.All & ")"
            Else
                sqlFilter &= " AND (RequiresCheckIn <> 0 OR ID = " & Constants.All & ")"
            End If
        End If
        ' The included ID is joined with OR around the whole AND chain, so that room shows
        ' whatever its active state, access, type, date added or check-in setting. Example:
        ' blnShowAll False, blnShowUserSpecified False, active only and intIncludeID 42 give "(ID
        ' <> -1 AND ID <> -10 AND Active <> 0) OR ID = 42". When the filter is empty every row is
        ' already visible, so nothing is added. -9999 means no room is to be included.
        If sqlFilter <> String.Empty AndAlso Not intIncludeID = Constants.EMSIDNothing Then
            sqlFilter = "(" & sqlFilter & ") OR ID = " & intIncludeID
        End If

        ' These values go to the stored procedure. The flags above act only on the rows it
        ' returns, through the row filter.
        sqlParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        sqlParameters.Add("@UserID", SqlDbType.Int).Value = intUserID
        sqlParameters.Add("@UserBuildingAccess", SqlDbType.Bit).Value = blnUserBuildingAccess
        sqlParameters.Add("@BookingID", SqlDbType.Int).Value = intBookingID
        ' Date.MinValue, which equals Nothing, leaves the time parameter off the collection, so
        ' the stored procedure receives no value for it. Only non-empty times are sent.
        If Not dteGMTStartTime = Nothing Then sqlParameters.Add("@GMTStartTime", SqlDbType.DateTime).Value = dteGMTStartTime
        If Not dteGMTEndTime = Nothing Then sqlParameters.Add("@GMTEndTime", SqlDbType.DateTime).Value = dteGMTEndTime

        ' sqlFilter is handed to Retrieve as the view's row filter, which is why the "(all)" block
        ' below can restore RowFilter to it.
        dtvSource = objData.Retrieve("tellera_COM_List_Rooms", "Room", sqlFilter, sqlParameters)

        ' The "(all)" row is added only after Retrieve has applied sqlFilter. The view's RowFilter
        ' is first narrowed to ID = Constants.All to test whether the procedure already returned
        ' such a row, so a second one is never added. RowFilter is then set back to sqlFilter.
        ' That restore must stay inside this block, or the caller would get a view showing only
        ' the "(all)" row.
        If blnShowAll Then
            dtvSource.RowFilter = "ID = " & Constants.All
            ' A count of 0 means the procedure returned no "(all)" row, so one is built from the
            ' table's own schema.
            If dtvSource.Count = 0 Then
                Dim drwAll As DataRow

                drwAll = dtvSource.Table.NewRow
                drwAll("ID") = Constants.All
                drwAll("Room") = "(all)"
                drwAll("Description") = "(all)"
                drwAll("Active") = Constants.Active
                ' Setting a column the table does not have would throw, so RoomAccess and ViewRoom
                ' are written only when present. The value 1 lets the row pass the "RoomAccess <>
                ' 0" and "ViewRoom <> 0" filters built above. Active is set for the same reason,
                ' so that "Active <> 0" keeps it.
                If dtvSource.Table.Columns.Contains("RoomAccess") Then drwAll("RoomAccess") = 1
                If dtvSource.Table.Columns.Contains("ViewRoom") Then drwAll("ViewRoom") = 1
                dtvSource.Table.Rows.Add(drwAll)
            End If
            dtvSource.RowFilter = sqlFilter
        End If
        ' The "(none)" row is always appended, with no check for an existing row with that ID. It
        ' still has to pass the current RowFilter to be visible. Its RoomType is left empty unless
        ' blnNoneIsOverrideDescription is set; in that case it carries the override
        ' classification, and the RoomType filters above then apply to it like any other row.
        If blnShowNone Then
            Dim drNone As DataRow

            drNone = dtvSource.Table.NewRow
            drNone("ID") = Constants.None
            drNone("Room") = "(none)"
            drNone("Description") = "(none)"
            drNone("Active") = Constants.Active
            If dtvSource.Table.Columns.Contains("RoomAccess") Then drNone("RoomAccess") = 1
            If dtvSource.Table.Columns.Contains("ViewRoom") Then drNone("ViewRoom") = 1
            If blnNoneIsOverrideDescription Then drNone("RoomType") = Constants.RoomClassification.OverrideDescription
            dtvSource.Table.Rows.Add(drNone)
        End If

        ' objData is released only after the last use of its parameter collection and of the
        ' view's table.
        objData.Dispose()

        sqlParameters = Nothing

        ' The sync-mailbox condition is put in front of the whole existing filter with AND. It
        ' therefore also applies to the room kept through intIncludeID, and to the "(all)" and
        ' "(none)" rows added above. Those added rows get no HasSyncMailboxes value. A DataView
        ' comparison against a null column is not true, so with excludeEri set they drop out of
        ' the view.
        If excludeEri Then
            If Not String.IsNullOrWhiteSpace(dtvSource.RowFilter) Then
                dtvSource.RowFilter = "HasSyncMailboxes <> 1 AND (" & dtvSource.RowFilter & ")"
            Else
                dtvSource.RowFilter = "HasSyncMailboxes <> 1"
            End If
        End If

        Return dtvSource

    End Function

#End Region

#Region " RoomTypes "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intIncludeID">Room Type ID to include in the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        ' The defaults are active only, no "(all)" row, every level and no excluded ID. In this
        ' overload a Boolean second argument selects the blnShowAll overload instead of this one.
        Return RoomTypes(blnShowNone, False, True, False, False, Constants.EMSIDNothing, intIncludeID)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean) As DataView

        ' The defaults are active items only, with no exclude and no include ID.
        Return RoomTypes(blnShowNone, blnShowAll, True, False, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive   
    ''' items are included in the list. </param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean) As DataView

        Return RoomTypes(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive   
    ''' items are included in the list. </param>
    ''' <param name="blnShowParentsOnly">Flag indicating whether or not 
    ''' only those room types without a parent are included in the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal blnShowParentsOnly As Boolean) As DataView

        Return RoomTypes(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, blnShowParentsOnly, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="blnShowParentsOnly">Flag indicating whether or not 
    ''' only those room types without a parent are included in the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowParentsOnly As Boolean) As DataView

        ' This three-argument overload is told apart from the intExcludeID one only by whether the
        ' third argument is a Boolean or an Integer.
        Return RoomTypes(blnShowNone, blnShowAll, True, False, blnShowParentsOnly, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="intExcludeID">Room Type ID to exclude from the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal intExcludeID As Integer) As DataView

        ' Active items only, every level, nothing forced in.
        Return RoomTypes(blnShowNone, blnShowAll, True, False, False, intExcludeID, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive   
    ''' items are included in the list. </param>
    ''' <param name="blnShowParentsOnly">Flag indicating whether or not 
    ''' only those room types without a parent are included in the list.</param>
    ''' <param name="intExcludeID">Room Type ID to exclude from the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal blnShowParentsOnly As Boolean, _
            ByVal intExcludeID As Integer) As DataView

        Return RoomTypes(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, blnShowParentsOnly, intExcludeID, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all room types that match the criteria 
    ''' provided by the various arguments.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowAll">Flag indicating whether all is to be considered 
    ''' when filtering the list..</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive   
    ''' items are included in the list. </param>
    ''' <param name="blnShowParentsOnly">Flag indicating whether or not 
    ''' only those room types without a parent are included in the list.</param>
    ''' <param name="intExcludeID">Room Type ID to exclude from the list.</param>
    ''' <param name="intIncludeID">Room Type ID to include in the list.</param>
    ''' <returns>Dataview of room types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal blnShowParentsOnly As Boolean, _
            ByVal intExcludeID As Integer, _
            ByVal intIncludeID As Integer) As DataView

        ' Holds the work for all the RoomTypes overloads except the group-type one. It takes no
        ' parameters for the procedure; every criterion is applied as a row filter.
        Dim objData As New DataAccessComponent
        Dim dtvSource As DataView
        Dim sqlFilter As String = String.Empty

        ' ID 0 is the "(none)" entry.
        If Not blnShowNone Then sqlFilter = "ID <> 0"
        If Not blnShowAll Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> -1"
            Else
                sqlFilter &= " AND ID <> -1"
            End If
        End If
        If Not blnShowActive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 1"
            Else
                sqlFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 0"
            Else
                sqlFilter &= " AND Active <> 0"
            End If
        End If
        ' ParentID 0 marks a room type with no parent.
        If blnShowParentsOnly Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ParentID = 0"
            Else
                sqlFilter &= " AND ParentID = 0"
            End If
        End If
        ' Only positive IDs can be excluded. An exclude ID of 0 or -1 is ignored, so the "(none)"
        ' and "(all)" rows are governed only by blnShowNone and blnShowAll. Example: intExcludeID
        ' 5 and intIncludeID 7, with defaults, give "(ID <> 0 AND ID <> -1 AND Active <> 0 AND ID
        ' <> 5) OR ID = 7".
        If Not intExcludeID = Constants.EMSIDNothing AndAlso intExcludeID > 0 Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> " & intExcludeID
            Else
                sqlFilter &= " AND ID <> " & intExcludeID
            End If
        End If

        ' The include ID overrides every condition above, including blnShowParentsOnly and
        ' intExcludeID.
        If sqlFilter <> String.Empty AndAlso Not intIncludeID = Constants.EMSIDNothing Then
            sqlFilter = "(" & sqlFilter & ") OR ID = " & intIncludeID
        End If

        dtvSource = objData.Retrieve("tellera_COM_List_RoomTypes", "Description", sqlFilter)
        objData.Dispose()

        Return dtvSource

    End Function

#End Region

#Region " GroupType "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of room types assigned to a group type based on the 
    '''criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intGroupTypeID">Integer indicating the ID of the Group Type
    ''' whose items are to be returned in the list.</param>
    ''' <returns>Dataview of the room types of the group type. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomTypes(ByVal intGroupTypeID As Integer) As DataView

        ' There is no row filter here. Every row the edit procedure returns for the group type is
        ' kept, with EditType None.
        Dim dtvSource As DataView
        Dim sqlParameters As SqlParameterCollection
        Dim objData As New DataAccessComponent

        sqlParameters = objData.ParameterCollection
        sqlParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        sqlParameters.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID

        dtvSource = objData.Retrieve("tellera_CFG_GroupType_Edit_RoomTypes", "Description", sqlParameters)

        objData.Dispose()

        sqlParameters = Nothing

        Return dtvSource

    End Function

#End Region

#Region " Room "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of web templates assigned to a room based on the 
    '''criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intRoomID">Integer indicating the ID of the room
    ''' whose selections are to be returned as part of the list.</param>
    ''' <returns>Dataview of the web templates of the room. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function RoomWebTemplates(ByVal intRoomID As Integer) As DataView

        ' There is no row filter here. Every web template row the edit procedure returns for the
        ' room is kept.
        Dim dtvSource As DataView
        Dim sqlParameters As SqlParameterCollection
        Dim objData As New DataAccessComponent

        sqlParameters = objData.ParameterCollection
        sqlParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        sqlParameters.Add("@RoomID", SqlDbType.Int).Value = intRoomID

        dtvSource = objData.Retrieve("tellera_CFG_Edit_Room_WebTemplates", "Description", sqlParameters)

        objData.Dispose()

        sqlParameters = Nothing

        Return dtvSource

    End Function

#End Region

#Region " Sales Category "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of sales categories based on the criteria 
    ''' provided by the various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <returns>Dataview containing sales categories matching the criteria set 
    ''' by the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesCategories(ByVal blnShowNone As Boolean) As DataView

        ' The defaults are active only, nothing excluded, and -9999 as include ID.
        Return SalesCategories(blnShowNone, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of sales categories based on the criteria 
    ''' provided by the various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intIncludeID">Sales Category ID to include in the list.</param>
    ''' <returns>Dataview containing sales categories matching the criteria set 
    ''' by the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesCategories(ByVal blnShowNone As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        Return SalesCategories(blnShowNone, True, False, intIncludeID, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of sales categories based on the criteria 
    ''' provided by the various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive items are 
    ''' included in the list. </param>
    ''' <returns>Dataview containing sales categories matching the criteria set 
    ''' by the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesCategories(ByVal blnShowNone As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean) As DataView

        Return SalesCategories(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of sales categories based on the criteria 
    ''' provided by the various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intExcludeID">Sales Category ID to exclude from the list.</param>
    ''' <param name="intIncludeID">Sales Category ID to include in the list.</param>
    ''' <returns>Dataview containing sales categories matching the criteria set 
    ''' by the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesCategories(ByVal blnShowNone As Boolean, _
            ByVal intIncludeID As Integer, _
            ByVal intExcludeID As Integer) As DataView

        Return SalesCategories(blnShowNone, True, False, intIncludeID, intExcludeID)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of sales categories based on the criteria 
    ''' provided by the various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="blnShowActive">Flag indicating whether active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether inactive items are 
    ''' included in the list. </param>
    ''' <param name="intExcludeID">Sales Category ID to exclude from the list.</param>
    ''' <param name="intIncludeID">Sales Category ID to include in the list.</param>
    ''' <returns>Dataview containing sales categories matching the criteria set 
    ''' by the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesCategories(ByVal blnShowNone As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intIncludeID As Integer, _
            ByVal intExcludeID As Integer) As DataView

        ' Holds the work for all the SalesCategories overloads. The include ID is the fourth
        ' argument and the exclude ID the fifth, in that order.
        Dim objData As New DataAccessComponent
        Dim dtvSource As DataView
        Dim sqlFilter As String = String.Empty

        If Not blnShowNone Then sqlFilter = "ID <> 0"
        If Not blnShowActive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 1"
            Else
                sqlFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 0"
            Else
                sqlFilter &= " AND Active <> 0"
            End If
        End If
        ' Unlike RoomTypes, this accepts any exclude ID other than -9999, including 0.
        If Not intExcludeID = Constants.EMSIDNothing Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> " & intExcludeID
            Else
                sqlFilter &= " AND ID <> " & intExcludeID
            End If
        End If
        ' The OR is appended without brackets. In a filter expression AND binds tighter than OR,
        ' so the result reads as "(all conditions) OR ID = x". It is appended even when
        ' intIncludeID is -9999, giving "OR ID = -9999", which matches only a row with that ID.
        If sqlFilter <> String.Empty Then sqlFilter &= " OR ID = " & intIncludeID

        dtvSource = objData.Retrieve("tellera_COM_List_SalesCategories", "Description", sqlFilter)
        objData.Dispose()

        Return dtvSource

    End Function

#End Region

#Region " Salesperson "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <returns>Dataview containing salespersons matching the criteria set by the 
    ''' passed parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons() As DataView

        ' Resolves to the four-argument overload, which passes False for blnShowAll, so the
        ' "(all)" entry is hidden.
        Return SalesPersons(True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowAll">Flag indicating whether or not all items are 
    ''' included in the list. </param>
    ''' <returns>Dataview containing salespersons matching the criteria set by the 
    ''' passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons(ByVal blnShowAll As Boolean) As DataView

        ' The only overload that can show the "(all)" salesperson.
        Return SalesPersons(blnShowAll, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="intExcludeID">Salesperson ID to be excluded from the list.</param>
    ''' <returns>Dataview containing salespersons matching the criteria set by 
    ''' the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons(ByVal intExcludeID As Integer) As DataView

        ' An Integer argument picks this overload, a Boolean picks the blnShowAll one.
        Return SalesPersons(True, False, intExcludeID, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="intExcludeID">Salesperson ID to be excluded from the list.</param>
    ''' <param name="intIncludeID">Salesperson ID to be included in the list.</param>
    ''' <returns>Dataview containing salespersons matching the criteria set by 
    ''' the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons(ByVal intIncludeID As Integer, _
            ByVal intExcludeID As Integer) As DataView

        ' This overload takes the include ID first and the exclude ID second, the reverse of the
        ' four-argument overload it calls. The arguments are swapped here so each value reaches
        ' the matching parameter.
        Return SalesPersons(True, False, intExcludeID, intIncludeID)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intExcludeID">Salesperson ID to be excluded from the list.</param>
    ''' <param name="intIncludeID">Salesperson ID to be included in the list.</param>
    ''' <returns>Dataview containing salespersons matching the criteria set by 
    ''' the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons(ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intExcludeID As Integer, _
            ByVal intIncludeID As Integer) As DataView

        ' Every overload without a blnShowAll parameter hides the "(all)" entry.
        Return SalesPersons(False, blnShowActive, blnShowInactive, intExcludeID, intIncludeID)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of salespersons based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowAll">Flag indicating whether or not all items are 
    ''' included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list. </param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive   
    ''' items are included in the list. </param>
    ''' <param name="intExcludeID">Salesperson ID to be excluded from the list.</param>
    ''' <param name="intIncludeID">Salesperson ID to be included in the list.</param>
    ''' <returns>Dataview containing salespersons matching the criteria set by 
    ''' the passed parameters. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SalesPersons(ByVal blnShowAll As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intExcludeID As Integer, _
            ByVal intIncludeID As Integer) As DataView

        ' Holds the work for all the SalesPersons overloads. The exclude ID is the fourth argument
        ' and the include ID the fifth.
        Dim objData As New DataAccessComponent
        Dim dtvSource As DataView
        Dim sqlFilter As String = String.Empty

        ' The exclude is applied first, so with no exclude the "(all)" check starts the filter.
        If Not intExcludeID = Constants.EMSIDNothing Then sqlFilter = "ID <> " & intExcludeID
        If Not blnShowAll Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> " & Constants.All
            Else
                sqlFilter &= " AND ID <> " & Constants.All
            End If
        End If
        If Not blnShowActive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 1"
            Else
                sqlFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 0"
            Else
                sqlFilter &= " AND Active <> 0"
            End If
        End If
        ' The OR is appended without brackets. AND binds tighter than OR, so the include still
        ' overrides every condition above. With intIncludeID -9999 the clause becomes "OR ID =
        ' -9999".
        If sqlFilter <> String.Empty Then sqlFilter &= " OR ID = " & intIncludeID

        dtvSource = objData.Retrieve("tellera_COM_List_SalesPersons", "Description", sqlFilter)
        objData.Dispose()

        Return dtvSource

    End Function

#End Region

#Region " Setup Type "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of setup types based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether while filtering the list
    ''' none is to be considered. </param>
    ''' <param name="blnShowAll">Flag indicating whether while filtering the list
    ''' all is to be considered.</param>
    ''' <param name="blnShowDefault">Flag indicating whether while filtering the 
    ''' list default is to be considered.</param>
    ''' <returns>Dataview of setup types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SetupTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowDefault As Boolean) As DataView

        ' The defaults are active only and -9999 as include ID.
        Return SetupTypes(blnShowNone, blnShowAll, blnShowDefault, True, False, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of setup types based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether while filtering the list
    ''' none is to be considered. </param>
    ''' <param name="blnShowAll">Flag indicating whether while filtering the list
    ''' all is to be considered.</param>
    ''' <param name="blnShowDefault">Flag indicating whether while filtering the 
    ''' list default is to be considered.</param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are
    ''' included in the list.</param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive 
    ''' items are included in the list.</param>
    ''' <returns>Dataview of setup types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SetupTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowDefault As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean) As DataView

        Return SetupTypes(blnShowNone, blnShowAll, blnShowDefault, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of setup types based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether while filtering the list
    ''' none is to be considered. </param>
    ''' <param name="blnShowAll">Flag indicating whether while filtering the list
    ''' all is to be considered.</param>
    ''' <param name="blnShowDefault">Flag indicating whether while filtering the 
    ''' list default is to be considered.</param>
    ''' <returns>Dataview of setup types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SetupTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowDefault As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        ' Told apart from the five-argument overload only by the Integer fourth argument.
        Return SetupTypes(blnShowNone, blnShowAll, blnShowDefault, True, False, intIncludeID)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of setup types based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether while filtering the list
    ''' none is to be considered. </param>
    ''' <param name="blnShowAll">Flag indicating whether while filtering the list
    ''' all is to be considered.</param>
    ''' <param name="blnShowDefault">Flag indicating whether while filtering the 
    ''' list default is to be considered.</param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are
    ''' included in the list.</param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive 
    ''' items are included in the list.</param>
    ''' <returns>Dataview of setup types matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SetupTypes(ByVal blnShowNone As Boolean, _
            ByVal blnShowAll As Boolean, _
            ByVal blnShowDefault As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        ' Holds the work for all the SetupTypes overloads with list flags.
        Dim objData As New DataAccessComponent
        Dim dtvSource As DataView
        Dim sqlFilter As String = String.Empty

        ' 0 is "(none)", -1 is "(all)" and -10 is the default entry. Each is hidden unless its
        ' flag is set.
        If Not blnShowNone Then sqlFilter = "ID <> 0"
        If Not blnShowAll Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> -1"
            Else
                sqlFilter &= " AND ID <> -1"
            End If
        End If
        If Not blnShowDefault Then
            If sqlFilter = String.Empty Then
                sqlFilter = "ID <> -10"
            Else
                sqlFilter &= " AND ID <> -10"
            End If
        End If
        If Not blnShowActive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 1"
            Else
                sqlFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If sqlFilter = String.Empty Then
                sqlFilter = "Active <> 0"
            Else
                sqlFilter &= " AND Active <> 0"
            End If
        End If
        ' AND binds tighter than OR, so "ID <> 0 AND Active <> 0 OR ID = 5" keeps every active
        ' real type plus type 5. The clause is added even for -9999.
        If sqlFilter <> String.Empty Then sqlFilter = sqlFilter & " OR ID = " & intIncludeID

        dtvSource = objData.Retrieve("tellera_COM_List_SetupTypes", "Description", sqlFilter)
        objData.Dispose()

        Return dtvSource

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of setup types assigned to a room based on the 
    '''criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intRoomID">Integer indicating the ID of the room
    ''' whose selections are to be returned as part of the list.</param>
    ''' <returns>Dataview of the setup types of the room. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function SetupTypes(ByVal intRoomID As Integer) As DataView

        ' There is no row filter. Every row the edit procedure returns for the room is kept.
        Dim dtvSource As DataView
        Dim sqlParameters As SqlParameterCollection
        Dim objData As New DataAccessComponent

        sqlParameters = objData.ParameterCollection
        sqlParameters.Add("@EditType", SqlDbType.Int).Value = 0
        sqlParameters.Add("@RoomID", SqlDbType.Int).Value = intRoomID

        dtvSource = objData.Retrieve("tellera_CFG_Room_Edit_SetupTypes", "Description", sqlParameters)

        objData.Dispose()

        sqlParameters = Nothing

        Return dtvSource

    End Function

#End Region

#Region " Subject "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of subjects assigned to a parent list of subjects  
    '''based on the criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intParentType">Integer indicating the type of parent of the  
    ''' subjects whose items are to be returned in the list.</param>
    ''' <param name="intParentID">Integer indicating the ID of the parent.
    ''' whose items are to be returned in the list.</param>
    ''' <returns>Dataview of the subjects of the parent. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Subjects(ByVal intParentType As Constants.CampusSubjectParentType, _
            ByVal intParentID As Integer) As DataView

        ' Domain 0 is passed and no subject is forced in.
        Return Subjects(intParentType, 0, intParentID, Constants.EMSIDNothing)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of subjects assigned to a parent list of subjects  
    '''based on the criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intParentType">Integer indicating the type of parent of the  
    ''' subjects whose items are to be returned in the list.</param>
    ''' <param name="intParentID">Integer indicating the ID of the parent.
    ''' whose items are to be returned in the list.</param>
    ''' <param name="intIncludeID">Subject ID to be included in the list.</param>
    ''' <returns>Dataview of the subjects of the parent. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Subjects(ByVal intParentType As Constants.CampusSubjectParentType, _
            ByVal intParentID As Integer, _
            ByVal intIncludeID As Integer) As DataView

        Return Subjects(intParentType, 0, intParentID, intIncludeID)

    End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''Retrieves a list of subjects assigned to a parent list of subjects  
    '''based on the criteria provided by the various parameters.
    ''' </summary>
    ''' <param name="intParentType">Integer indicating the type of parent of the  
    ''' subjects whose items are to be returned in the list.</param>
    ''' <param name="intDomainID">ID of the domain for unit service assignments.</param>
    ''' <param name="intParentID">Integer indicating the ID of the parent.
    ''' whose items are to be returned in the list.</param>
    ''' <param name="intIncludeID">Subject ID to be included in the list.</param>
    ''' <returns>Dataview of the subjects of the parent. </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Subjects(ByVal intParentType As Constants.CampusSubjectParentType, _
            ByVal intDomainID As Integer, _
            ByVal intParentID As Integer, _
            ByVal intIncludeID As Integer) As DataView

        ' Holds the work for all the Subjects overloads.
        Dim dtvSource As DataView
        Dim sqlParameters As SqlParameterCollection
        Dim objData As New DataAccessComponent

        sqlParameters = objData.ParameterCollection

        Dim sqlFilter As String = String.Empty

        dtvSource = Nothing

        ' The edit procedures return a Selected column. With a parent ID the list keeps only
        ' subjects marked as selected. With parent ID 0 no filter is set and every returned row
        ' stays in the view.
        If intParentID <> 0 Then sqlFilter = "Selected <> 0"
        ' The include ID is only added when a Selected filter exists. With an empty filter every
        ' row is visible already.
        If Not intIncludeID = Constants.EMSIDNothing AndAlso sqlFilter <> String.Empty Then sqlFilter = "(" & sqlFilter & ") OR ID = " & intIncludeID

        sqlParameters.Add("@EditType", SqlDbType.Int).Value = 0
        ' Only Domain and Unit parents are handled. For any other parent type no procedure is
        ' called and the method returns Nothing, so callers must allow for that.
        Select Case intParentType
            ' For a domain parent the parent ID is itself sent as @DomainID. intDomainID is used
            ' only for units.
            Case Constants.CampusSubjectParentType.Domain
                sqlParameters.Add("@DomainID", SqlDbType.Int).Value = intParentID
                dtvSource = objData.Retrieve("tellera_CAM_Domain_Edit_Subjects", "Description", sqlFilter, sqlParameters)
            Case Constants.CampusSubjectParentType.Unit
                sqlParameters.Add("@UnitID", SqlDbType.Int).Value = intParentID
                sqlParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
                dtvSource = objData.Retrieve("tellera_CAM_Unit_Edit_Subjects", "Description", sqlFilter, sqlParameters)
        End Select

        objData.Dispose()

        objData = Nothing
        sqlParameters = Nothing

        Return dtvSource

    End Function

#End Region

#Region "Status"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all Statuses assigned to the parent record of
    '''  intParentType.
    ''' </summary>
    ''' <param name="intParentType">[In] Specifies the parent type, which could be  
    '''  a group notification rule, a notification rule or a no show notification rule.    
    ''' </param>
    ''' <param name="intParentID">[In] The record ID in the parent table.</param>
    ''' <returns>DataView.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal intParentType As Constants.StatusParentType, _
            ByVal intParentID As Integer) As DataView
        Dim objData As New DataAccessComponent
        Dim sqlParam As SqlParameterCollection
        Dim dtvSource As DataView = Nothing

        sqlParam = objData.ParameterCollection
        sqlParam.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None

        ' Each parent type uses its own procedure and its own ID parameter name. The no-show rule
        ' sends @RuleID. A parent type not listed here leaves dtvSource as Nothing, and Nothing is
        ' returned.
        Select Case intParentType
            Case Constants.StatusParentType.GroupNotificationRule
                ' Get all statuses assigned to the group notification rule.
                sqlParam.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = intParentID
                dtvSource = objData.Retrieve("tellera_CFG_GroupNotificationRule_Edit_Statuses", "Status", sqlParam)
            Case Constants.StatusParentType.NotificationRule
                ' Get all statuses assigned to the notification rule.
                sqlParam.Add("@NotificationRuleID", SqlDbType.Int).Value = intParentID
                dtvSource = objData.Retrieve("tellera_CFG_NotificationRule_Edit_Statuses", "Status", sqlParam)
            Case Constants.StatusParentType.NoShowNotificationRule
                ' Get all statuses assigned to the no show notification rule.
                sqlParam.Add("@RuleID", SqlDbType.Int).Value = intParentID
                dtvSource = objData.Retrieve("tellera_CFG_NoShowNotificationRule_Edit_Statuses", "Status", sqlParam)
        End Select
        objData.Dispose()
        objData = Nothing
        sqlParam = Nothing

        Return dtvSource

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all statuses that match the criteria 
    ''' provided by the various arguments. It also selects records shared by current 
    ''' user's Domain, Unit, etc.
    ''' </summary>
    ''' <param name="intUserID">[In] The current user ID.</param>
    ''' <returns>DataView</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal intUserID As Integer) As DataView

        ' The defaults are active only, every status group, no include ID (-9999), the given user,
        ' and False for blnShowAll and the last flag.
        Return Statuses(True, True, False, True, True, True, True, Constants.EMSIDNothing, intUserID, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all statuses that match the criteria 
    ''' provided by the various arguments. It also selects records shared by current 
    ''' user's Domain, Unit, etc.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intUserID">[In] The current user ID.</param>
    ''' <returns>DataView</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal intUserID As Integer) As DataView

        ' A (Boolean, Integer) call lands here and treats the Integer as the user ID, not as an
        ' include ID.
        Return Statuses(blnShowNone, True, False, True, True, True, True, Constants.EMSIDNothing, intUserID, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all statuses that match the criteria 
    ''' provided by the various arguments. It also selects records shared by current 
    ''' user's Domain, Unit, etc.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intUserID">[In] The current user ID.</param>
    ''' <param name="blnShowAll">[In] Show all or specific statuses</param>
    ''' <returns>DataView</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, ByVal intUserID As Integer, ByVal blnShowAll As Boolean) As DataView
        ' Told apart from the (blnShowNone, intIncludeID, intUserID) overload only by the Boolean
        ' third argument.
        Return Statuses(blnShowNone, True, False, True, True, True, True, Constants.EMSIDNothing, intUserID, blnShowAll, False)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a dataview containing all statuses that match the criteria 
    ''' provided by the various arguments. It also selects records shared by current 
    ''' user's Domain, Unit, etc.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether none is to be considered 
    ''' when filtering the list.</param>
    ''' <param name="intIncludeID">Status ID to include in the list.</param>
    ''' <param name="intUserID">[In] The current user ID.</param>
    ''' <returns>DataView</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal intIncludeID As Integer, _
            ByVal intUserID As Integer) As DataView

        ' The include ID comes before the user ID here.
        Return Statuses(blnShowNone, True, False, True, True, True, True, intIncludeID, intUserID, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of statuses based on the criteria provided by the 
    ''' various parameters. It does not filter statuses shared by current user's Campus,
    '''  Domain, Unit as its current caller does not require this functionality.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether or not NULL entries are
    ''' included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list.</param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive 
    ''' items are included in the list.</param>
    ''' <returns>Dataview of statuses matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean) As DataView

        ' User 0 is passed, so no user is given for the shared-record selection.
        Return Statuses(blnShowNone, blnShowActive, blnShowInactive, True, True, True, True, Constants.EMSIDNothing, 0, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of statuses based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether or not NULL entries are
    ''' included in the list. </param>
    ''' <param name="blnShowBookedSpace">Flag indicating whether or not items 
    ''' matching IDs listed in the Constants.BookedSpace grouping are included in 
    ''' the list.</param>
    ''' <param name="blnShowInfoOnly">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.InfoOnly grouping are included in the list.</param>
    ''' <param name="blnShowWait">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Wait grouping are included in the list.</param>
    ''' <param name="blnShowCancel">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Cancel grouping are included in the list.</param>
    ''' <returns>Dataview of statuses matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal blnShowBookedSpace As Boolean, _
            ByVal blnShowInfoOnly As Boolean, _
            ByVal blnShowWait As Boolean, _
            ByVal blnShowCancel As Boolean) As DataView

        ' Active only, user 0 and no include ID.
        Return Statuses(blnShowNone, True, False, blnShowBookedSpace, blnShowInfoOnly, blnShowWait, blnShowCancel, Constants.EMSIDNothing, 0, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of statuses based on the criteria provided by the 
    ''' various parameters.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether or not NULL entries are
    ''' included in the list. </param>
    ''' <param name="blnShowBookedSpace">Flag indicating whether or not items 
    ''' matching IDs listed in the Constants.BookedSpace grouping are included in 
    ''' the list.</param>
    ''' <param name="blnShowInfoOnly">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.InfoOnly grouping are included in the list.</param>
    ''' <param name="blnShowWait">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Wait grouping are included in the list.</param>
    ''' <param name="blnShowCancel">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Cancel grouping are included in the list.</param>
    ''' <param name="intIncludeID">Status ID to include in the list.</param>
    ''' <returns>Dataview of statuses matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal blnShowBookedSpace As Boolean, _
            ByVal blnShowInfoOnly As Boolean, _
            ByVal blnShowWait As Boolean, _
            ByVal blnShowCancel As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        Return Statuses(blnShowNone, True, False, blnShowBookedSpace, blnShowInfoOnly, blnShowWait, blnShowCancel, intIncludeID, 0, False, False)

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves a list of statuses based on the criteria provided by the 
    ''' various parameters. It does not filter statuses shared by current user's Campus,
    '''  Domain, Unit as its current caller does not require this functionality.
    ''' </summary>
    ''' <param name="blnShowNone">Flag indicating whether or not NULL entries are
    ''' included in the list. </param>
    ''' <param name="blnShowActive">Flag indicating whether or not active items are 
    ''' included in the list.</param>
    ''' <param name="blnShowInactive">Flag indicating whether or not inactive 
    ''' items are included in the list.</param>
    ''' <param name="blnShowBookedSpace">Flag indicating whether or not items 
    ''' matching IDs listed in the Constants.BookedSpace grouping are included in 
    ''' the list.</param>
    ''' <param name="blnShowInfoOnly">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.InfoOnly grouping are included in the list.</param>
    ''' <param name="blnShowWait">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Wait grouping are included in the list.</param>
    ''' <param name="blnShowCancel">Flag indicating whether or not items matching 
    ''' IDs listed in the Constants.Cancel grouping are included in the list.</param>
    ''' <param name="intIncludeID">Status ID to include in the list.</param>
    ''' <returns>Dataview of statuses matching the criteria set by the passed 
    ''' parameters.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Statuses(ByVal blnShowNone As Boolean, _
            ByVal blnShowActive As Boolean, _
            ByVal blnShowInactive As Boolean, _
            ByVal blnShowBookedSpace As Boolean, _
            ByVal blnShowInfoOnly As Boolean, _
            ByVal blnShowWait As Boolean, _
            ByVal blnShowCancel As Boolean, _
            ByVal intIncludeID As Integer) As DataView

        ' The user ID is 0 and both trailing flags are False.
        Return Statuses(blnShowNone, blnShowActive, blnShowInactive, blnShowBookedSpace, blnShowInfoOnly, blnShowWait, blnShowCancel, intIncludeID, 0, False, False)

    End Function

#End Region

End Class
