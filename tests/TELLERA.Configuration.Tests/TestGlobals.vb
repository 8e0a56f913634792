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

    ''' <summary>
    ''' The loopback reply for a code object's procedure tellera_CFG_(key)_Edit: the key column's
    ''' schema, success for each save, and for each read the row as saved (prefix-1 at change
    ''' counter 1, prefix-2 at 2).
    ''' </summary>
    Public Shared Function SavedCodeReply(ByVal strKey As String, ByVal strPrefix As String, ByVal strRequest As String) As String
        If Not strRequest.Contains("tellera_CFG_" & strKey & "_Edit") Then Return Nothing
        If strRequest.Contains("GetSchemaTable") Then Return AppFacadeHost.Table({"ColumnName:System.String", "ColumnSize:System.Int32", "AllowDBNull:System.Boolean"}, "{""ColumnName"":""" & strKey & """,""ColumnSize"":50,""AllowDBNull"":false}")
        If strRequest.Contains("@New" & strKey) Then Return AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":1}")
        Dim intCounter As Integer = If(strRequest.Contains("""" & strPrefix & "2"""), 2, 1)
        Return AppFacadeHost.Table({strKey & ":System.String", "Description:System.String", "Notes:System.String", "DateAdded:System.String", "AddedBy:System.String",
                                    "DateChanged:System.String", "ChangedBy:System.String", "Active:System.Boolean", "ChangeCounter:System.Int32"},
                                   "{""" & strKey & """:""" & strPrefix & intCounter & """,""Description"":"""",""Notes"":"""",""DateAdded"":""1/5/2026"",""AddedBy"":""admin"",""DateChanged"":""1/5/2026"",""ChangedBy"":""admin"",""Active"":true,""ChangeCounter"":" & intCounter & "}")
    End Function

End Class
