' Checks the fixed pick lists that LocalList builds in memory from the shared settings and user.
' Before each test the constructor sets singular titles and a fresh user, so labels such as Domain
' and Department come from those values. Rows flattens a view into "Description=ID" strings in
' view order.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>The fixed pick lists of LocalList.</summary>
Public Class LocalListTests

    Public Sub New()
        Variables.TELLERASettings = New Settings With {.DomainTitleSingular = "Domain", .AcademicUnitTitleSingular = "Department", .GroupTitleSingular = "Group"}
        Variables.TELLERAUser = New User
    End Sub

    Private Shared Function Rows(ByVal dvw As DataView) As String()
        Return dvw.Cast(Of DataRowView).Select(Function(r) CStr(r("Description")) & "=" & CStr(r("ID"))).ToArray()
    End Function

    <Fact>
    Public Sub AcademicTypes_UseTheTitlesOfTheSettings_AndTemplateOnlyWhenAsked()
        ' Department is 0 and Domain is 1 whatever the flag; Template with 2 is added only when it
        ' is True.
        Assert.Equal(New String() {"Department=0", "Domain=1"}, Rows(LocalList.AcademicTypes(False)))
        Assert.Equal(New String() {"Department=0", "Domain=1", "Template=2"}, Rows(LocalList.AcademicTypes(True)))
    End Sub

    <Fact>
    Public Sub BookRefreshTimes_AddTheUsersOwnInterval_OnlyWhenItIsNotAStandardOne()
        Variables.TELLERAUser.BookRefreshTime = Constants.BookRefreshTime.FiveMinutes
        ' A standard interval adds no extra row, leaving four.
        Assert.Equal(4, LocalList.BookRefreshTimes().Count)

        ' 15 is not a standard interval, so it is appended as the last row, and the returned view
        ' refuses new rows.
        Variables.TELLERAUser.BookRefreshTime = CType(15, Constants.BookRefreshTime)
        Dim dvw As DataView = LocalList.BookRefreshTimes()
        Assert.Equal("Every 15 Minute(s)=15", Rows(dvw).Last())
        Assert.False(dvw.AllowNew)
    End Sub

    <Fact>
    Public Sub ParentTypes_ListOnlyTheTypesAsked_WithTheNumbersOfParentType()
        ' The three True flags pick None, Group and Reservation, listed with their ParentType
        ' numbers.
        Dim astrRows() As String = Rows(LocalList.ParentTypes(True, False, True, False, False, False, True, False, False, False, False, False, False))

        Assert.Equal(New String() {"(none)=" & CInt(Constants.ParentType.None), "Group=" & CInt(Constants.ParentType.Group), "Reservation=" & CInt(Constants.ParentType.Reservation)}, astrRows)
    End Sub

    <Fact>
    Public Sub WebTemplateModes_OfferSelfServeOnlyWithoutTheEventLicence()
        ' With no licence keys, Self Serve is offered; adding the Event key removes it.
        Variables.TELLERASettings.LicenseKeys.Clear()
        Assert.Contains("Self Serve=2", Rows(LocalList.WebTemplateModes(False, False, True)))

        Variables.TELLERASettings.LicenseKeys.Add(LicenseEnums.LicenseKey.[Event])
        Assert.DoesNotContain("Self Serve=2", Rows(LocalList.WebTemplateModes(False, False, True)))
    End Sub

End Class
