Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The global state the billing code reads: a user with the machine's date and number formats,
''' settings with the titles the reports print, and a data layer whose server does not answer, so
''' each database call fails at once with the connection error.
''' </summary>
Friend NotInheritable Class TestGlobals

    Private Sub New()
    End Sub

    Public Shared Sub SetUp()
        ' The amounts and dates the tests read are those of en-US.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Globals.Variables.TELLERAException = New Exception("TELLERA Error")
        ' A new User reads the settings, so they come first.
        Globals.Variables.TELLERASettings = New Settings With {
            .CompanyName = "Test College",
            .GroupTitleSingular = "Account",
            .CheckNumberTitle = "Check No."}
        Globals.Variables.TELLERAUser = New User()
        Globals.Variables.TELLERAUser.SetDateTimeFormats()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        ' Nothing listens on port 1 here.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

    ''' <summary>The Description and ID of each format a report setup offers, in order.</summary>
    Public Shared Function FormatList(ByVal objSetup As TELLERA.Common.BaseObjects.ReportSetup) As List(Of String)
        Dim lst As New List(Of String)
        For Each drv As DataRowView In objSetup.Formats
            lst.Add(CStr(drv("Description")) & "=" & CStr(drv("ID")))
        Next
        Return lst
    End Function

End Class
