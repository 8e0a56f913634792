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

    ''' <summary>The user's saved grid layouts are read from the server at log-in; here the user has none.</summary>
    Public Shared Sub NoSavedGrids()
        Dim objGrids As TELLERA.Common.Controls.GridSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(TELLERA.Common.Controls.GridSettings)), TELLERA.Common.Controls.GridSettings)
        Dim dstGrids As New DataSet()
        dstGrids.Tables.Add("Grids").Columns.AddRange({New DataColumn("ID", GetType(Integer)), New DataColumn("UserID", GetType(Integer)), New DataColumn("Form", GetType(String)), New DataColumn("DataGridView", GetType(String)), New DataColumn("ListType", GetType(Integer)), New DataColumn("CategoryType", GetType(Integer))})
        dstGrids.Tables.Add("Columns").Columns.AddRange({New DataColumn("UserGridID", GetType(Integer)), New DataColumn("ColumnIndex", GetType(Integer)), New DataColumn("ReorderIndex", GetType(Integer))})
        GetType(TELLERA.Common.Controls.GridSettings).GetField("dstGrids", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).SetValue(objGrids, dstGrids)
        TELLERA.Common.Controls.Variables.TELLERAGridSettings = objGrids
    End Sub

End Class
