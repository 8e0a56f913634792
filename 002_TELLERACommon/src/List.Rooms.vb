' Builds room lists as DataViews in two ways. The parent overloads call one edit procedure with
' EditType Retrieve, and send a view type or a domain ID depending on the parent type. The
' building short forms take a building and a few flags and forward to the long building-room Rooms
' overloads, filling in the rest. Across those short forms, inactive rooms are hidden unless a
' flag is passed, the booking ID is 0, and there is no override-description exclusion. Both GMT
' times are Nothing, so the long overload leaves them off the procedure call.
Imports System.Data.SqlClient

Partial Public Class List

#Region " Rooms of a parent "

    Public Shared Function Rooms(ByVal intParentType As Constants.RoomParentType, ByVal intParentID As Integer, ByVal intBuildingID As Integer) As DataView
        ' User 0 and a last argument of 0, so neither @ViewType nor @DomainID is sent.
        Return Rooms(intParentType, intParentID, intBuildingID, 0, 0)
    End Function

    Public Shared Function Rooms(ByVal intParentType As Constants.RoomParentType, ByVal intParentID As Integer, ByVal intBuildingID As Integer, ByVal intUserID As Integer) As DataView
        Return Rooms(intParentType, intParentID, intBuildingID, intUserID, 0)
    End Function

    ''' <summary>
    ''' The rooms of building intBuildingID (0 for every building) with Selected marking those
    ''' assigned to the parent, read through the procedure that saves those assignments. The last
    ''' argument is the view type for views and buildings, and the domain for the others.
    ''' </summary>
    Public Shared Function Rooms(ByVal intParentType As Constants.RoomParentType, ByVal intParentID As Integer, ByVal intBuildingID As Integer, ByVal intUserID As Integer, ByVal intDomainOrViewType As Integer) As DataView

        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@ParentType", SqlDbType.Int).Value = intParentType
        prm.Add("@ParentID", SqlDbType.Int).Value = intParentID
        prm.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        prm.Add("@UserID", SqlDbType.Int).Value = intUserID
        ' Zero adds neither parameter. A nonzero value goes as @ViewType for View, Building and
        ' BuildingArea parents, and as @DomainID for any other parent type. Example: a Building
        ' parent with 3 sends @ViewType = 3.
        If intDomainOrViewType <> 0 Then
            Select Case intParentType
                Case Constants.RoomParentType.View, Constants.RoomParentType.Building, Constants.RoomParentType.BuildingArea
                    prm.Add("@ViewType", SqlDbType.Int).Value = intDomainOrViewType
                Case Else
                    prm.Add("@DomainID", SqlDbType.Int).Value = intDomainOrViewType
            End Select
        End If

        Dim dvw As DataView = dac.Retrieve("tellera_CFG_Edit_Rooms", "Room", prm)
        ' Disposed only after Retrieve has used the parameter collection taken from this
        ' component.
        dac.Dispose()

        Return dvw

    End Function

#End Region

#Region " Rooms of a building, short forms "

    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean) As DataView
        ' Active rooms are shown unless a caller picks the four-flag overload.
        Return Rooms(intBuildingID, blnShowAll, blnShowUserSpecified, True)
    End Function

    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean, ByVal blnShowActive As Boolean) As DataView
        ' Inactive is False, classification All, user 0, no access or view filters, booking 0, and
        ' both times Nothing.
        Return Rooms(intBuildingID, blnShowAll, blnShowUserSpecified, blnShowActive, False, Constants.RoomClassification.All, 0, False, False, False, 0, Nothing, Nothing)
    End Function

    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean, ByVal intUserID As Integer, ByVal blnUserAccessOnly As Boolean) As DataView
        ' User view access is not required in this form.
        Return Rooms(intBuildingID, blnShowAll, blnShowUserSpecified, intUserID, blnUserAccessOnly, False)
    End Function

    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean, ByVal intUserID As Integer, ByVal blnUserAccessOnly As Boolean, ByVal blnUserViewAccess As Boolean) As DataView
        ' Active only, since the fifth argument hides inactive rooms. Goes to the 13-argument
        ' overload, which passes False for building access.
        Return Rooms(intBuildingID, blnShowAll, blnShowUserSpecified, True, False, Constants.RoomClassification.All, intUserID, blnUserAccessOnly, blnUserViewAccess, False, 0, Nothing, Nothing)
    End Function

    ''' <summary>The user ID second and the user-specified flag sixth, as BrowseField's room list passes them.</summary>
    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal intUserID As Integer, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowUserSpecified As Boolean, ByVal blnUserBuildingAccess As Boolean, ByVal blnUserAccessOnly As Boolean) As DataView
        ' The user ID moves to seventh place. This is the only short form that passes
        ' blnUserBuildingAccess on, through the 14-argument overload.
        Return Rooms(intBuildingID, blnShowAll, blnShowUserSpecified, blnShowActive, blnShowInactive, Constants.RoomClassification.All, intUserID, blnUserBuildingAccess, blnUserAccessOnly, False, False, 0, Nothing, Nothing)
    End Function

#End Region

End Class
