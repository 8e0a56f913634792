Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The global state the campus code reads: a user with the machine's date and number formats,
''' settings with the titles the reports print, and a data layer whose server does not answer, so
''' each database call fails at once with the connection error.
''' </summary>
Friend NotInheritable Class TestGlobals

    Private Sub New()
    End Sub

    Public Shared Sub SetUp()
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Globals.Variables.TELLERAException = New Exception("TELLERA Error")
        ' A new User reads the settings, so they come first.
        Globals.Variables.TELLERASettings = New Settings With {
            .CompanyName = "Test College",
            .RoomTitleSingular = "Room",
            .AcademicUnitTitleSingular = "Department",
            .AcademicUnitTitlePlural = "Departments"}
        Globals.Variables.TELLERAUser = New User()
        Globals.Variables.TELLERAUser.SetDateTimeFormats()
        ' The login loads the user's window settings from the server (base forms read them on load
        ' and write them on close); here the user keeps no window positions, so an empty one stands
        ' in (its constructor would ask the server) and the option to remember them is off.
        Globals.Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
        Globals.Variables.TELLERAUser.RememberWindowCoordinates = False
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        ' Nothing listens on port 1 here.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

End Class
