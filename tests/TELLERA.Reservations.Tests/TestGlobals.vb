Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The global state the reservation code reads: a user with the en-US formats, settings with the
''' titles the fields and reports print, no stored window positions or grid layouts, and a data layer whose server does not answer.
''' </summary>
Friend NotInheritable Class TestGlobals

    Private Sub New()
    End Sub

    Public Shared Sub SetUp()
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Globals.Variables.TELLERAException = New Exception("TELLERA Error")
        Globals.Variables.TELLERASettings = New Settings With {
            .CompanyName = "Test College",
            .GroupTitleSingular = "Club",
            .FirstContactTitle = "Contact",
            .SecondContactTitle = "Alt Contact"}
        Globals.Variables.TELLERAUser = New User()
        Globals.Variables.TELLERAUser.SetDateTimeFormats()
        ' Base forms place their window from the user's stored settings, loaded at log-in; here the
        ' user keeps no window positions, so an empty one stands in (its constructor asks the server).
        Globals.Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
        ' Nor does the user keep saved grid layouts.
        FormReflection.NoSavedGrids()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        ' Nothing listens on port 1 here.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

End Class
