' Saves the child links and child records a user edited on a configuration object. Each shared
' method picks a DataView, a parent ID and a parent-type code by testing the parent's runtime
' type. It then narrows the view with a RowFilter to changed rows and sends those rows to one
' stored procedure per child kind. Selected and OriginalValue flags decide whether a link is
' created or deleted, while images and user-defined fields use Edited, PreExisting and null-ID
' checks to choose create, modify or delete. Each method creates, reuses and disposes its own
' DataAccessComponent and parameter collection, and reads only the current user's name from
' Variables.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports System.Collections.Generic

Public Class SaveChildren
    ''' <summary>
    ''' Links or unlinks calculations for a Category, GroupType, RatePlan, Resource or Room, with
    ''' one stored procedure call per changed row.
    ''' </summary>
    Public Shared Sub Calculations(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvCalculations As DataView = Nothing
        Dim calculation As DataRowView
        Dim eParentType As Common.Constants.CalculationParentType
        Dim intID As Integer

        ' The parent must be one of the tested types. Otherwise dvCalculations stays Nothing and
        ' the RowFilter assignment below throws.
        If TypeOf objParent Is Category Then
            intID = CType(objParent, Category).ID
            dvCalculations = CType(objParent, Category).Calculations
            eParentType = Common.Constants.CalculationParentType.Category
        ElseIf TypeOf objParent Is GroupType Then
            intID = CType(objParent, GroupType).ID
            dvCalculations = CType(objParent, GroupType).Calculations
            eParentType = Common.Constants.CalculationParentType.GroupType
        ElseIf TypeOf objParent Is RatePlan Then
            intID = CType(objParent, RatePlan).ID
            dvCalculations = CType(objParent, RatePlan).Calculations
            eParentType = Common.Constants.CalculationParentType.RatePlan
        ElseIf TypeOf objParent Is Resource Then
            intID = CType(objParent, Resource).ID
            dvCalculations = CType(objParent, Resource).Calculations
            eParentType = Common.Constants.CalculationParentType.Resource
        ElseIf TypeOf objParent Is Room Then
            intID = CType(objParent, Room).ID
            dvCalculations = CType(objParent, Room).Calculations
            eParentType = Common.Constants.CalculationParentType.Room
        End If
        ' Keeps only rows whose selection differs from the stored state. For example,
        ' OriginalValue 0 with Selected 1 passes, OriginalValue 1 with Selected 0 passes, and
        ' unchanged rows are skipped.
        dvCalculations.RowFilter = "OriginalValue <> Selected"
        For Each calculation In dvCalculations
            ' The same collection is reused for every row, so it is cleared so that the previous
            ' row's parameters are not sent again.
            prms.Clear()
            ' Any Selected value other than 1 that passed the filter is sent as a Delete.
            If calculation("Selected") = 1 Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@CalculationID", SqlDbType.Int).Value = calculation("ID")
            Else
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@CalculationID", SqlDbType.Int).Value = calculation("ID")
            End If
            dac.Execute("tellera_CFG_Edit_Calculations", prms)
        Next
        ' Disposal runs only after the loop completes, because an exception from Execute leaves
        ' the method before this point.
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvCalculations.Dispose() : dvCalculations = Nothing
        calculation = Nothing
    End Sub
    ''' <summary>
    ''' Links or unlinks categories for a Building or a WebTemplate, with one call per changed row.
    ''' The parent type, parent ID and category ID are added first, and the edit type is added last.
    ''' </summary>
    Public Shared Sub Categories(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvCategories As DataView = Nothing
        Dim categoryRow As DataRowView
        Dim eParentType As Common.Constants.CategoryParentType
        Dim intID As Integer
        Dim strFilter As String = String.Empty

        If TypeOf objParent Is Building Then
            intID = CType(objParent, Building).ID
            dvCategories = CType(objParent, Building).Categories
            ' Buildings exclude rows with Selected 2. A row with OriginalValue 0 and Selected 2 is
            ' skipped here, whereas for a WebTemplate the same row passes and is sent as a Delete.
            strFilter = "OriginalValue <> Selected AND Selected <> 2"
            eParentType = Common.Constants.CategoryParentType.Building
        ElseIf TypeOf objParent Is WebTemplate Then
            ' A WebTemplate is keyed by TemplateID, not ID, so the ParentID sent for it comes from
            ' that property.
            intID = CType(objParent, WebTemplate).TemplateID
            dvCategories = CType(objParent, WebTemplate).Categories
            strFilter = "OriginalValue <> Selected"
            eParentType = Common.Constants.CategoryParentType.WebTemplate
        End If
        dvCategories.RowFilter = strFilter
        For Each categoryRow In dvCategories
            prms.Clear()
            prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
            prms.Add("@ParentID", SqlDbType.Int).Value = intID
            prms.Add("@CategoryID", SqlDbType.Int).Value = categoryRow("ID")
            If categoryRow("Selected") = 1 Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
            Else
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If
            dac.Execute("tellera_CFG_Edit_Categories", prms)
        Next
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvCategories.Dispose() : dvCategories = Nothing
        categoryRow = Nothing
    End Sub
    ''' <summary>
    ''' Links or unlinks features for a Room or a GroupType. The parent ID is read through the base
    ''' type's ID, so no cast is needed for it.
    ''' </summary>
    Public Shared Sub Features(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvFeatures As DataView = Nothing
        Dim strFilter As String = String.Empty
        Dim eParentType As Common.Constants.FeatureParent

        If TypeOf objParent Is Room Then
            eParentType = Common.Constants.FeatureParent.Room
            ' Rooms also send rows whose resource changed. A row selected both before and after,
            ' with ResourceID 5 and PreviousResourceID 3, passes the filter and is sent as a
            ' Create carrying ResourceID 5.
            strFilter = "OriginalValue <> Selected OR ResourceID <> PreviousResourceID"
            dvFeatures = CType(objParent, Room).Features
        ElseIf TypeOf objParent Is GroupType Then
            eParentType = Common.Constants.FeatureParent.GroupType
            strFilter = "OriginalValue <> Selected"
            dvFeatures = CType(objParent, GroupType).Features
        End If
        dvFeatures.RowFilter = strFilter
        For Each feature As DataRowView In dvFeatures
            prms.Clear()
            prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
            prms.Add("@ParentID", SqlDbType.Int).Value = objParent.ID
            prms.Add("@FeatureID", SqlDbType.Int).Value = feature("ID")
            ' Only Room features carry a resource, so @ResourceID is added only for them.
            If TypeOf objParent Is Room Then
                prms.Add("@ResourceID", SqlDbType.Int).Value = feature("ResourceID")
            End If
            If feature("Selected") = 1 Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
            Else
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If
            dac.Execute("tellera_CFG_Edit_Features", prms)
        Next
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvFeatures.Dispose() : dvFeatures = Nothing
    End Sub
    ''' <summary>
    ''' Creates, modifies or deletes images of a Room, Building, Resource or KioskProfile. The
    ''' choice for each edited row depends on whether the row already existed and whether it still
    ''' holds a file.
    ''' </summary>
    Public Shared Sub Images(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvImages As DataView = Nothing
        Dim image As DataRowView
        Dim eParentType As Integer
        Dim intID As Integer

        ' Parent types here are literal integer codes passed straight through as @ParentType,
        ' unlike the enum values used by the other methods.
        If TypeOf objParent Is Room Then
            intID = CType(objParent, Room).ID
            dvImages = CType(objParent, Room).Images
            eParentType = -43
        ElseIf TypeOf objParent Is Building Then
            intID = CType(objParent, Building).ID
            dvImages = CType(objParent, Building).Images
            eParentType = -45
        ElseIf TypeOf objParent Is Resource Then
            intID = CType(objParent, Resource).ID
            dvImages = CType(objParent, Resource).Images
            eParentType = -47
        ElseIf TypeOf objParent Is KioskProfile Then
            intID = CType(objParent, KioskProfile).ID
            dvImages = CType(objParent, KioskProfile).Images
            eParentType = -65
        End If
        ' Only rows flagged as edited are examined, so untouched images cause no call.
        dvImages.RowFilter = "Edited = 1"
        For Each image In dvImages
            prms.Clear()
            ' A new row (PreExisting 0) that holds a file is sent as a Create with the full data,
            ' the current user's name and the binary image.
            If image("PreExisting") = 0 AndAlso Not Functions.FileIsNothing(image("Image")) Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@Description", SqlDbType.NVarChar).Value = image("Description")
                prms.Add("@LongDescription", SqlDbType.NVarChar).Value = image("Web App Long Description")
                prms.Add("@FileExtension", SqlDbType.NVarChar).Value = image("FileExtension")
                prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                prms.Add("@Image", SqlDbType.VarBinary).Value = image("Image")
            ElseIf image("PreExisting") <> 0 AndAlso Functions.FileIsNothing(image("Image")) Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prms.Add("@ImageID", SqlDbType.Int).Value = image("ID")
            ElseIf image("PreExisting") <> 0 Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Modify
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@ImageID", SqlDbType.Int).Value = image("ID")
                prms.Add("@Description", SqlDbType.NVarChar).Value = image("Description")
                prms.Add("@LongDescription", SqlDbType.NVarChar).Value = image("Web App Long Description")
                prms.Add("@FileExtension", SqlDbType.NVarChar).Value = image("FileExtension")
                prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                prms.Add("@Image", SqlDbType.VarBinary).Value = image("Image")
            End If
            ' A new row with no file matches none of the branches and leaves the collection empty,
            ' so it is skipped rather than executed.
            If prms.Count > 0 Then
                dac.Execute("tellera_CFG_Edit_Images", prms)
            End If
        Next
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvImages.Dispose() : dvImages = Nothing
        image = Nothing
    End Sub
    ''' <summary>
    ''' Saves room links for many parent types. Unlike the other methods, it gathers the changed
    ''' room IDs into lists and sends each list in one call as XML.
    ''' </summary>
    Public Shared Sub Rooms(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvRooms As DataView = Nothing
        Dim roomRow As DataRowView
        Dim strFilter As String = String.Empty
        Dim intID As Integer
        Dim eParentType As Common.Constants.RoomParentType

        If TypeOf objParent Is Room Then
            eParentType = Common.Constants.RoomParentType.Room
            intID = CType(objParent, Room).ID
            dvRooms = CType(objParent, Room).Components
            ' For a Room whose Classification is not Combo, the filter takes every originally
            ' linked component. The loop below puts all of them in lstDelete whatever Selected
            ' holds, so each one is sent for deletion.
            If CType(objParent, Room).Classification = Common.Constants.RoomClassification.Combo Then
                strFilter = "OriginalValue <> Selected"
            Else
                strFilter = "OriginalValue = 1"
            End If
        ElseIf TypeOf objParent Is View Then
            eParentType = Common.Constants.RoomParentType.View
            intID = CType(objParent, View).ID
            dvRooms = CType(objParent, View).Rooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is WebTemplate Then
            eParentType = Common.Constants.RoomParentType.WebTemplate
            intID = CType(objParent, WebTemplate).TemplateID
            dvRooms = CType(objParent, WebTemplate).Rooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is NotificationRule Then
            eParentType = Common.Constants.RoomParentType.NotificationRule
            intID = CType(objParent, NotificationRule).ID
            dvRooms = CType(objParent, NotificationRule).Rooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is GroupNotificationRule Then
            eParentType = Common.Constants.RoomParentType.GroupNotificationRule
            intID = CType(objParent, GroupNotificationRule).ID
            dvRooms = CType(objParent, GroupNotificationRule).Rooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is KioskProfile Then
            eParentType = Common.Constants.RoomParentType.Kiosk
            intID = CType(objParent, KioskProfile).ID
            dvRooms = CType(objParent, KioskProfile).Rooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is Resource Then
            eParentType = Common.Constants.RoomParentType.ResourceExclusion
            intID = CType(objParent, Resource).ID
            dvRooms = CType(objParent, Resource).ExcludedRooms
            strFilter = "OriginalValue <> Selected"
        ElseIf TypeOf objParent Is NoShowNotificationRule Then
            eParentType = Common.Constants.RoomParentType.NoShowNotificationRule
            intID = CType(objParent, NoShowNotificationRule).ID
            dvRooms = CType(objParent, NoShowNotificationRule).Rooms
            strFilter = "OriginalValue <> Selected"
        End If
        dvRooms.RowFilter = strFilter
        ' lstCreate2 is filled only for a WebTemplate, for rows whose Selected value is neither 0
        ' nor 1.
        Dim lstCreate As New List(Of Integer)
        Dim lstCreate2 As New List(Of Integer)
        Dim lstDelete As New List(Of Integer)
        For Each roomRow In dvRooms
            If TypeOf objParent Is Room Then
                ' For a Room, a row becomes a Create only when Selected is 1 and the room is a
                ' Combo. Every other row that passes the filter becomes a Delete.
                If roomRow("Selected") = 1 AndAlso CType(objParent, Room).Classification = Common.Constants.RoomClassification.Combo Then
                    lstCreate.Add(roomRow("ID"))
                Else
                    lstDelete.Add(roomRow("ID"))
                End If
            ElseIf TypeOf objParent Is View OrElse TypeOf objParent Is NotificationRule OrElse TypeOf objParent Is GroupNotificationRule OrElse TypeOf objParent Is Resource OrElse TypeOf objParent Is KioskProfile OrElse TypeOf objParent Is NoShowNotificationRule Then
                If roomRow("Selected") = 1 Then
                    lstCreate.Add(roomRow("ID"))
                Else
                    lstDelete.Add(roomRow("ID"))
                End If
            ElseIf TypeOf objParent Is WebTemplate Then
                ' WebTemplate rows use three states. A row with Selected 1 goes to lstCreate, any
                ' other nonzero value goes to lstCreate2, and 0 goes to lstDelete. For example,
                ' Selected 2 is later sent with RecordType 2.
                If roomRow("Selected") <> 0 Then
                    If roomRow("Selected") = 1 Then
                        lstCreate.Add(roomRow("ID"))
                    Else
                        lstCreate2.Add(roomRow("ID"))
                    End If
                Else
                    lstDelete.Add(roomRow("ID"))
                End If
            End If
        Next
        ' Deletes are sent before creates. All deleted IDs go in a single call as XML that
        ' GetIDsXML builds under the name Rooms.
        If lstDelete.Count > 0 Then
            prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            prms.Add("@ParentID", SqlDbType.Int).Value = intID
            prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
            prms.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(lstDelete, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prms)
        End If
        If lstCreate.Count > 0 Then
            ' The collection is cleared because it may still hold the parameters of the delete
            ' call.
            prms.Clear()
            prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
            prms.Add("@ParentID", SqlDbType.Int).Value = intID
            prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
            ' @RecordType is sent only for a WebTemplate. The first create batch is marked 1 so
            ' that it can be told apart from the RecordType 2 batch below.
            If TypeOf objParent Is WebTemplate Then
                prms.Add("@RecordType", SqlDbType.Int).Value = 1
            End If
            prms.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(lstCreate, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prms)
        End If
        ' Runs only for a WebTemplate with rows whose Selected value is neither 0 nor 1, sending
        ' them as a separate Create batch with RecordType 2.
        If TypeOf objParent Is WebTemplate AndAlso lstCreate2.Count > 0 Then
            prms.Clear()
            prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
            prms.Add("@ParentID", SqlDbType.Int).Value = intID
            prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
            prms.Add("@RecordType", SqlDbType.Int).Value = 2
            prms.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(lstCreate2, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prms)
        End If
        ' dvRooms.Count is taken after filtering, so the room definitions are rebuilt only when at
        ' least one component row of a Room passed the filter.
        If TypeOf objParent Is Room AndAlso dvRooms.Count > 0 Then
            dac.Execute("tellera_SYS_RebuildRoomDefs")
        End If
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvRooms.Dispose() : dvRooms = Nothing
        roomRow = Nothing
    End Sub
    ''' <summary>
    ''' Links or unlinks users for a Category, Room or Status, with one call per changed row that
    ''' also carries the current user's name.
    ''' </summary>
    Public Shared Sub Users(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvUsers As DataView = Nothing
        Dim user As DataRowView
        Dim eParentType As Common.Constants.UserParentType
        Dim intID As Integer

        If TypeOf objParent Is Category Then
            intID = CType(objParent, Category).ID
            dvUsers = CType(objParent, Category).Users
            eParentType = Common.Constants.UserParentType.Category
        ElseIf TypeOf objParent Is Room Then
            intID = CType(objParent, Room).ID
            dvUsers = CType(objParent, Room).Users
            eParentType = Common.Constants.UserParentType.Room
        ElseIf TypeOf objParent Is Status Then
            intID = CType(objParent, Status).ID
            dvUsers = CType(objParent, Status).Users
            eParentType = Common.Constants.UserParentType.Status
        End If
        dvUsers.RowFilter = "OriginalValue <> Selected"
        For Each user In dvUsers
            prms.Clear()
            ' As elsewhere, Selected 1 creates the link and any other changed value deletes it.
            If user("Selected") = 1 Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@UserID", SqlDbType.Int).Value = user("ID")
            Else
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prms.Add("@ParentType", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@UserID", SqlDbType.Int).Value = user("ID")
            End If
            ' Certain user types carry an extra bit flag. A user row of Type PRO under a Category
            ' sends @CategoryProcess 1, Type VRM under a Room sends @RoomViewOnly 1, and every
            ' other combination sends neither flag.
            If TypeOf objParent Is Category AndAlso user("Type") = "PRO" Then
                prms.Add("@CategoryProcess", SqlDbType.Bit).Value = 1
            ElseIf TypeOf objParent Is Room AndAlso user("Type") = "VRM" Then
                prms.Add("@RoomViewOnly", SqlDbType.Bit).Value = 1
            End If
            ' @User is added after the branch, so both creates and deletes send the current user's
            ' name.
            prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            dac.Execute("tellera_CFG_Edit_Users", prms)
        Next
        dac.Dispose() : dac = Nothing
        prms = Nothing
        dvUsers.Dispose() : dvUsers = Nothing
        user = Nothing
    End Sub
    ''' <summary>
    ''' Creates, modifies or deletes user-defined field values of a Room or a Building. The choice
    ''' for each edited row depends on whether the row has an ID and whether its value is empty.
    ''' </summary>
    Public Shared Sub UserDefinedFields(ByVal objParent As TELLERAObject)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim UDFs As DataView = Nothing
        Dim UDF As DataRowView
        Dim eParentType As Integer
        Dim intID As Integer

        If TypeOf objParent Is Room Then
            intID = CType(objParent, Room).ID
            UDFs = CType(objParent, Room).UDFs
            ' The same literal parent-type codes as in Images are used, this time sent as
            ' @ParentTypeID.
            eParentType = -43
        ElseIf TypeOf objParent Is Building Then
            intID = CType(objParent, Building).ID
            UDFs = CType(objParent, Building).UDFs
            eParentType = -45
        End If
        ' Only rows flagged as edited are considered, so fields the user did not touch are never
        ' written.
        UDFs.RowFilter = "Edited = 1"
        For Each UDF In UDFs
            prms.Clear()
            ' A row with no ID and a non-empty value is new, so it is created. Nz turns a null
            ' ActualValue into an empty string, so null and empty are treated alike.
            If Functions.IsNull(UDF("ID")) AndAlso Functions.Nz(UDF("ActualValue"), String.Empty) <> String.Empty Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Create
                prms.Add("@ParentTypeID", SqlDbType.Int).Value = eParentType
                prms.Add("@ParentID", SqlDbType.Int).Value = intID
                prms.Add("@UDFTypeID", SqlDbType.NVarChar).Value = UDF("UDFTypeID")
                prms.Add("@FieldValue", SqlDbType.NVarChar).Value = UDF("ActualValue")
                prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ElseIf Not (Functions.IsNull(UDF("ID"))) AndAlso Functions.Nz(UDF("ActualValue"), String.Empty) = String.Empty Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prms.Add("@ID", SqlDbType.Int).Value = UDF("ID")
            ElseIf Not (Functions.IsNull(UDF("ID"))) Then
                prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Modify
                prms.Add("@ID", SqlDbType.Int).Value = UDF("ID")
                prms.Add("@FieldValue", SqlDbType.NVarChar).Value = UDF("ActualValue")
                prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            End If
            ' A row with no ID and an empty value matches no branch and leaves the collection
            ' empty, so no call is made for it.
            If prms.Count > 0 Then
                dac.Execute("tellera_CFG_Edit_UDFs", prms)
            End If
        Next
        dac.Dispose() : dac = Nothing
        prms = Nothing
        UDFs.Dispose() : UDFs = Nothing
        UDF = Nothing
    End Sub
End Class
