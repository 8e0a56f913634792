' Checks the DataViews that List and ReportData return after applying their row filters. The
' loopback AppFacadeHost answers every request with the same prepared table. AppFacadeHost.Table
' takes columns as "name:type" and rows as JSON objects. Row joins name:value pairs into one such
' object. IDs reads the ID column and sorts it, so the assertions do not depend on the view's sort
' order.
Imports TELLERA.Common

''' <summary>
''' The pick lists of List and ReportData as their row filters leave them, with the rows the
''' procedure returns given by a loopback App Facade host.
''' </summary>
Public Class ListTests

    Private Shared Function Row(ByVal ParamArray astrPairs() As String) As String
        ' For example, Row("""ID"":4", """Active"":0") gives {"ID":4,"Active":0}.
        Return "{" & String.Join(",", astrPairs) & "}"
    End Function

    Private Shared Function IDs(ByVal dvw As DataView) As Integer()
        Return dvw.Cast(Of DataRowView).Select(Function(r) CInt(r("ID"))).OrderBy(Function(i) i).ToArray()
    End Function

    <Fact>
    Public Sub CampusInstructors_ShowingEveryRowWithAKeptID_ListsEveryRow()
        Dim strRows As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "SISID:System.String", "Active:System.Int32"},
                                                    Row("""ID"":-1", """Description"":""(all)""", """SISID"":""-1""", """Active"":1"),
                                                    Row("""ID"":4", """Description"":""Ada Lovelace""", """SISID"":""A4""", """Active"":0"))
        Using New AppFacadeHost(Function(r) strRows)
            ' Instructor 4 is inactive but is named as the kept ID, so it is listed with the -1
            ' all row.
            Assert.Equal({-1, 4}, IDs(TELLERA.Common.List.CampusInstructors(1, True, True, True, True, 4)))
        End Using
    End Sub

    <Fact>
    Public Sub Categories_ForAUser_SendTheUserAndKeepTheIncludedCategory()
        Dim strRows As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "ResourceCategoryTypeCode:System.String", "Active:System.Int32"},
                                                    Row("""ID"":3", """Description"":""Catering""", """ResourceCategoryTypeCode"":""CAT""", """Active"":1"),
                                                    Row("""ID"":7", """Description"":""Old catering""", """ResourceCategoryTypeCode"":""CAT""", """Active"":0"))
        Using host As New AppFacadeHost(Function(r) strRows)
            ' Category 7 is inactive but is passed as the included ID, so it stays alongside
            ' active category 3.
            Assert.Equal({3, 7}, IDs(TELLERA.Common.List.Categories(12, True, True, True, True, True, True, True, 7)))
            ' Cleared so the next assertion sees only the request from the second call.
            host.Requests.Clear()
            TELLERA.Common.List.Categories(12, True, True, True, True, True, True, True, False, False, 7)
            ' Assert.Single returns the only request, which must carry the @UserID parameter.
            Assert.Contains("@UserID", Assert.Single(host.Requests))
        End Using
    End Sub

    <Fact>
    Public Sub Views_OfAUserWithoutAll_HideTheAllRowAndOtherUsersPrivateViews()
        Dim strRows As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "UserID:System.Int32", "PublicRecord:System.Int32"},
                                                    Row("""ID"":-1", """Description"":""(all)""", """UserID"":0", """PublicRecord"":1"),
                                                    Row("""ID"":5", """Description"":""Mine""", """UserID"":12", """PublicRecord"":0"),
                                                    Row("""ID"":6", """Description"":""Shared""", """UserID"":3", """PublicRecord"":1"),
                                                    Row("""ID"":8", """Description"":""Theirs""", """UserID"":3", """PublicRecord"":0"))
        Using New AppFacadeHost(Function(r) strRows)
            ' For user 12 without the all row: -1 is hidden, 5 is kept as the user's own private
            ' view, 6 is kept as public, and 8 is hidden as another user's private view.
            Assert.Equal({5, 6}, IDs(TELLERA.Common.List.Views(False, 12, False, False, False)))
        End Using
    End Sub

    <Fact>
    Public Sub WebText_OfOneParentType_HidesObsoleteText()
        Dim strRows As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "LookupKey:System.String", "Obsolete:System.Int32", "Overridable:System.Int32"},
                                                    Row("""ID"":1", """Description"":""Welcome""", """LookupKey"":""KioskWelcome""", """Obsolete"":0", """Overridable"":1"),
                                                    Row("""ID"":2", """Description"":""Old welcome""", """LookupKey"":""KioskOldWelcome""", """Obsolete"":1", """Overridable"":1"),
                                                    Row("""ID"":3", """Description"":""Title""", """LookupKey"":""WebTitle""", """Obsolete"":0", """Overridable"":1"))
        Using New AppFacadeHost(Function(r) strRows)
            ' For the Kiosk type, row 2 is hidden as obsolete and row 3, whose key belongs to
            ' another type, is left out, leaving 1.
            Assert.Equal({1}, IDs(ReportData.WebText("Kiosk", False)))
        End Using
    End Sub

End Class
