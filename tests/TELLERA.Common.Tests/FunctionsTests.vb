' Exercises the conversion and formatting helpers of both modules named Functions, imported under
' the aliases CommonFunctions and GlobalFunctions to tell them apart. Most tests are plain
' input/output checks. Those that depend on UserTimeZoneOffsetMinutes, TELLERASettings or the
' thread culture set that shared state first. Where a later test would see it, they restore it in
' Finally. The last test answers the database query through a loopback AppFacadeHost whose reply
' depends on the request text.
Imports System.Globalization
Imports System.Threading
Imports CommonFunctions = TELLERA.Common.Functions
Imports GlobalFunctions = TELLERA.Common.Globals.Functions

''' <summary>The conversion and formatting functions of TELLERA.Common and TELLERA.Common.Globals.</summary>
Public Class FunctionsTests

    <Fact>
    Public Sub EncryptThenDecrypt_GivesTheTextBack_WithEitherMethod()
        Dim strTriple As String = CommonFunctions.Encrypt("Secret 123")
        ' The first call uses the default method. DES is named explicitly here and has to be named
        ' again, with False, to decrypt.
        Dim strDES As String = CommonFunctions.Encrypt("Secret 123", Common.Constants.PasswordEncryptionMethod.DES)

        Assert.NotEqual("Secret 123", strTriple)
        Assert.Equal("Secret 123", CommonFunctions.Decrypt(strTriple))
        Assert.Equal("Secret 123", CommonFunctions.Decrypt(strDES, False, Common.Constants.PasswordEncryptionMethod.DES))
    End Sub

    <Fact>
    Public Sub Decrypt_OfTextThatIsNotEncrypted_ReturnsTheTextItself()
        ' Text that cannot be decrypted, including an empty string, comes back unchanged rather
        ' than raising an error.
        Assert.Equal("plain text!", CommonFunctions.Decrypt("plain text!"))
        Assert.Equal(String.Empty, CommonFunctions.Decrypt(String.Empty))
    End Sub

    <Fact>
    Public Sub FormatPatchNumber_SplitsNineDigitsIntoDateAndBuild()
        ' 200903011 splits as 2009, 03, 01 and the final digit 1. A five-digit number is returned
        ' as it is.
        Assert.Equal("2009.03.01.1", CommonFunctions.FormatPatchNumber(200903011))
        Assert.Equal("12345", CommonFunctions.FormatPatchNumber(12345))
    End Sub

    <Fact>
    Public Sub DateOnly_DropsTheTimeOfDay()
        Assert.Equal(#3/5/2024#, CommonFunctions.DateOnly(#3/5/2024 2:30:45 PM#))
    End Sub

    <Fact>
    Public Sub GetTodayOffSet_UsesTheUsersOffsetFromUtc_WhenOneIsSet()
        ' -1 means no user offset, so the local date is used.
        Common.DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        Assert.Equal(Date.Today, CommonFunctions.GetTodayOffSet())

        ' 840 minutes puts the user 14 hours ahead of UTC. The expected date is taken from UtcNow
        ' rather than the local clock.
        Common.DataAccessComponent.UserTimeZoneOffsetMinutes = 14 * 60
        Try
            Assert.Equal(Date.UtcNow.AddHours(14).Date, CommonFunctions.GetTodayOffSet())
        Finally
            ' Restored so later tests that ask for today are not shifted.
            Common.DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        End Try
    End Sub

    <Fact>
    Public Sub GetIDsXML_WritesOneDataRowPerID()
        ' The root element takes the second argument's name, with one Data element holding an ID
        ' child per list entry, in list order.
        Dim strXml As String = CommonFunctions.GetIDsXML(New List(Of Integer) From {3, 9}, "Statuses")
        Dim doc As XDocument = XDocument.Parse(strXml)

        Assert.Equal("Statuses", doc.Root.Name.LocalName)
        Assert.Equal(New String() {"3", "9"}, doc.Root.Elements("Data").Select(Function(x) x.Element("ID").Value).ToArray())
    End Sub

    <Fact>
    Public Sub TrimPercent_AndTrimDecimal_DropTrailingZeros()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' Fixed to en-US so the decimal separator is a period whatever the machine's culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            Assert.Equal("12.5%", GlobalFunctions.TrimPercent("12.50%"))
            ' An empty input counts as zero, and ".00" likewise trims to "0".
            Assert.Equal("0%", GlobalFunctions.TrimPercent(String.Empty))
            Assert.Equal("100", GlobalFunctions.TrimDecimal("100"))
            Assert.Equal("3", GlobalFunctions.TrimDecimal("3.0"))
            Assert.Equal("0", GlobalFunctions.TrimDecimal(".00"))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CombineDateTime_AddsHoursAndMinutesOnly()
        ' The seconds of the time argument and its 1900 date part are both dropped.
        Assert.Equal(#3/5/2024 2:30:00 PM#, GlobalFunctions.CombineDateTime(#3/5/2024#, #1/1/1900 2:30:45 PM#))
    End Sub

    <Fact>
    Public Sub Nz_AndIsNull_TreatDBNullAndNothingAsMissing()
        Assert.Equal("x", GlobalFunctions.Nz(DBNull.Value, "x"))
        Assert.Equal(5, GlobalFunctions.Nz(5, "x"))
        Assert.True(GlobalFunctions.IsNull(DBNull.Value))
        Assert.False(GlobalFunctions.IsNull(0))
    End Sub

    <Fact>
    Public Sub RemoveFileNameSpecialCharacters_DropsForbiddenCharacters()
        ' "&" becomes " and ", and ':' and '?' are removed, so "A&B: C?" gives "A and B C".
        Assert.Equal("A and B C", GlobalFunctions.RemoveFileNameSpecialCharacters("A&B: C?"))
    End Sub

    <Fact>
    Public Sub EscapeLdapSearchFilter_AndBuildOctetString_EscapeForLdap()
        ' '*', '(' and ')' become a backslash plus their two lowercase hex digits.
        Assert.Equal("a\2a\28b\29", GlobalFunctions.EscapeLdapSearchFilter("a*(b)"))
        ' Each byte becomes a doubled backslash plus two uppercase hex digits: 10 gives 0A and 255
        ' gives FF.
        Assert.Equal("\\0A\\FF", GlobalFunctions.BuildOctetString(New Byte() {10, 255}))
    End Sub

    <Fact>
    Public Sub DateIsLocked_LocksOnlyDatesBeforeTheLockDate()
        Common.DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        Common.Globals.Variables.TELLERASettings = New Common.Globals.Settings With {.BookingLockDays = 7}

        ' With 7 lock days, today minus 8 is locked and today minus 7 is not. 1/1/1900 and Nothing
        ' count as no date.
        Assert.True(GlobalFunctions.DateIsLocked(Date.Today.AddDays(-8)))
        Assert.False(GlobalFunctions.DateIsLocked(Date.Today.AddDays(-7)))
        Assert.False(GlobalFunctions.DateIsLocked(#1/1/1900#))
        Assert.False(GlobalFunctions.DateIsLocked(Nothing))
    End Sub

    <Fact>
    Public Sub SecurityAccess_OfAUserWhoseProcessesAreNotRead_IsRefused()
        Common.Globals.Variables.TELLERASettings = New Common.Globals.Settings
        ' A user who is not Super is granted only the processes read at log-in.
        Assert.False(New Common.Globals.User().SecurityAccess(Common.Constants.SecurityProcess.AdminStateList))
    End Sub

    <Fact>
    Public Sub CheckForDuplicates_AskedForTheMasterDatabase_FindsTheDuplicateThere()
        ' The host holds the address only in TELLERA_Master's table.
        Using New AppFacadeHost(Function(r) AppFacadeHost.Table({"Number:System.Int32"}, "{""Number"":" & If(r.Contains("TELLERA_Master.dbo.sWebUser"), 1, 0) & "}"))
            ' The final True sends the count query to the master database. The host returns 1 only
            ' for that table name, so True here means the duplicate was found there.
            Assert.True(GlobalFunctions.CheckForDuplicates("sWebUser", "EmailAddress", "pat@college.edu", "WebUserID", "0", New Common.Globals.ErrorList, "ToBeDeleted = 0", True))
        End Using
    End Sub

End Class
