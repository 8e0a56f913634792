Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The global state the configuration code reads: a user with the machine's date formats,
''' settings with the titles the editors and reports print, and a data layer whose server does not
''' answer, so each database call fails at once with the connection error.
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
            .RoomTitlePlural = "Rooms",
            .GroupTitleSingular = "Group",
            .FirstContactTitle = "First Contact"}
        Globals.Variables.TELLERAUser = New User()
        Globals.Variables.TELLERAUser.SetDateTimeFormats()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        ' Nothing listens on port 1 here.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

    ''' <summary>A column schema like the one Load reads: name, size and whether it may be null.</summary>
    Public Shared Function Columns(ParamArray aobjColumns() As Object) As DataTable
        Dim dtb As New DataTable
        dtb.Columns.Add("ColumnName", GetType(String))
        dtb.Columns.Add("ColumnSize", GetType(Integer))
        dtb.Columns.Add("AllowDBNull", GetType(Boolean))
        For i As Integer = 0 To aobjColumns.Length - 1 Step 3
            dtb.Rows.Add(aobjColumns(i), aobjColumns(i + 1), aobjColumns(i + 2))
        Next
        Return dtb
    End Function

    ''' <summary>The messages an object's error list holds, in the order they were added.</summary>
    Public Shared Function Errors(ByVal objErrorList As ErrorList) As List(Of String)
        Return objErrorList.Errors.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
    End Function

End Class
