' Exercises AutomatedReport.Validated and Save without opening a form. Each test builds its own
' column schema with TestGlobals.Columns and its recipients as a DataView. It then reads the
' resulting messages from ErrorList through TestGlobals.Errors. MessageWatcher records the message
' boxes raised, so a test can demand exactly one summary box or none at all. The Save test routes
' requests through AppFacadeHost to see which procedures are called.
Imports TELLERA.Configuration

''' <summary>
''' The automated report editor's own checks before a save: required and too long fields by the
''' column schema, the weekly days and the recipients. No column here leads to the duplicate
''' check, which needs the database.
''' </summary>
Public Class AutomatedReportTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts from the shared globals that
    ''' TestGlobals sets.
    ''' </summary>
    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' Called with no addresses, this gives a view with no rows, which raises the missing-recipient
    ''' error.
    ''' </summary>
    Private Shared Function Recipients(ParamArray astrAddresses() As String) As DataView
        Dim dtb As New DataTable
        dtb.Columns.Add("EmailAddress", GetType(String))
        For Each strAddress As String In astrAddresses
            dtb.Rows.Add(strAddress)
        Next
        Return New DataView(dtb)
    End Function

    <Fact>
    Public Sub Validated_BlankAndTooLongFieldsNoDaysAndNoRecipient_ListsEachAndFails()
        Dim objReport As New AutomatedReport()
        ' Columns takes name, length and a flag in threes. "Weekly room use" is 15 characters,
        ' over the 10 allowed for EmailSubjectLine.
        objReport.Columns = TestGlobals.Columns("EmailFrom", 50, False, "EmailSubjectLine", 10, False, "FrequencyType", 4, False)
        ' The value is only spaces, and the expected errors count it as blank.
        objReport.EmailFrom = "   "
        objReport.EmailSubjectLine = "Weekly room use"
        objReport.FrequencyType = TELLERA.Common.Constants.ExecutionFrequency.Weekly
        objReport.EmailAddresses = Recipients()

        Using watcher As New MessageWatcher()
            Assert.False(objReport.Validated())
            ' All four errors come in a single message box rather than one box each.
            Assert.Single(watcher.Messages)
        End Using

        Assert.Equal({"Email From is required.",
                      "Email Subject Line must be 10 characters long or less.",
                      "No days of the week have been selected.",
                      "Email Recipient is required."}, TestGlobals.Errors(objReport.ErrorList))
        ' The first field in error takes the focus.
        Assert.Equal("EmailFrom", objReport.SelectedFieldName)
    End Sub

    <Fact>
    Public Sub Validated_TheSameRecipientTwiceInAnotherCase_IsADuplicate()
        Dim objReport As New AutomatedReport()
        objReport.Columns = TestGlobals.Columns("EmailFrom", 50, False)
        objReport.EmailFrom = "events@test.edu"
        objReport.FrequencyType = TELLERA.Common.Constants.ExecutionFrequency.Daily
        ' These two addresses differ only in case, yet they must count as the same recipient.
        objReport.EmailAddresses = Recipients("Desk@Test.edu", "desk@test.edu")

        Using watcher As New MessageWatcher()
            Assert.False(objReport.Validated())
        End Using

        Assert.Equal({"Duplicate Email Addresses have been selected."}, TestGlobals.Errors(objReport.ErrorList))
    End Sub

    <Fact>
    Public Sub Validated_WeeklyWithADayAndOneRecipient_Passes()
        Dim objReport As New AutomatedReport()
        objReport.Columns = TestGlobals.Columns("EmailFrom", 50, False, "FrequencyType", 4, False)
        objReport.EmailFrom = "events@test.edu"
        objReport.FrequencyType = TELLERA.Common.Constants.ExecutionFrequency.Weekly
        objReport.Wednesday = True
        objReport.EmailAddresses = Recipients("desk@test.edu")

        Using watcher As New MessageWatcher()
            Assert.True(objReport.Validated())
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Save_UpdateRejectedAsChangedByAnotherUser_LeavesTheRecipientsUnwritten()
        ' The reply gives no table for the recipients procedure and a one-row table with Success =
        ' 0 for every other request. Save treats that result as a refused update and throws.
        Using host As New AppFacadeHost(Function(r) If(r.Contains("EmailAddresses"), Nothing, AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":0}"))),
              watcher As New MessageWatcher()
            Dim objReport As New AutomatedReport()
            ' Setting an ID makes this save an update of row 7 rather than an add.
            objReport.ID = 7
            objReport.Columns = TestGlobals.Columns("EmailFrom", 50, False)
            objReport.EmailFrom = "events@test.edu"
            objReport.FrequencyType = TELLERA.Common.Constants.ExecutionFrequency.Daily
            objReport.EmailAddresses = Recipients("desk@test.edu")

            Assert.Throws(Of Exception)(Function() objReport.Save())

            ' Once the main row's save fails, no recipients request may be sent.
            Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_CFG_AutomatedReport_Edit_EmailAddresses"))
        End Using
    End Sub

End Class
