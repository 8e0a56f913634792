Imports System.Reflection

''' <summary>
''' Reaches a form's private fields, methods and controls for the tests that drive its own methods
''' without showing it. Fields and methods are looked for in the object's class and then in each base
''' class.
''' </summary>
Friend Module FormReflection

    Public Function Member(ByVal obj As Object, ByVal strName As String) As FieldInfo
        Dim typ As Type = obj.GetType()
        Do
            Dim fld As FieldInfo = typ.GetField(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If fld IsNot Nothing Then Return fld
            typ = typ.BaseType
        Loop
    End Function

    ''' <summary>Calls the method of that name that takes as many arguments as given.</summary>
    Public Function Invoke(ByVal obj As Object, ByVal strName As String, ParamArray args() As Object) As Object
        Dim typ As Type = obj.GetType()
        Do
            Dim mth As MethodInfo = typ.GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.DeclaredOnly).FirstOrDefault(Function(m) m.Name = strName AndAlso m.GetParameters().Length = args.Length)
            If mth IsNot Nothing Then Return mth.Invoke(obj, args)
            typ = typ.BaseType
        Loop
    End Function

    ''' <summary>Calls the form's method of that name; each time a dialog of the given type shows, onShown reads it and it is closed.</summary>
    Public Sub RunClosingDialog(ByVal frm As Form, ByVal strAction As String, ByVal typDialog As Type, ByVal onShown As Action(Of Form))
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     For Each dlg As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If dlg.GetType() Is typDialog AndAlso dlg.Visible Then
                                             onShown(dlg)
                                             dlg.Close()
                                         End If
                                     Next
                                 End Sub
            tmr.Start()
            Invoke(frm, strAction)
        End Using
    End Sub

    Public Function Find(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>The user's saved grid layouts are read from the server at log-in; here the user has none.</summary>
    Public Sub NoSavedGrids()
        Dim objGrids As TELLERA.Common.Controls.GridSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(TELLERA.Common.Controls.GridSettings)), TELLERA.Common.Controls.GridSettings)
        Dim dstGrids As New DataSet()
        dstGrids.Tables.Add("Grids").Columns.AddRange({New DataColumn("ID", GetType(Integer)), New DataColumn("UserID", GetType(Integer)), New DataColumn("Form", GetType(String)), New DataColumn("DataGridView", GetType(String)), New DataColumn("ListType", GetType(Integer)), New DataColumn("CategoryType", GetType(Integer))})
        dstGrids.Tables.Add("Columns").Columns.AddRange({New DataColumn("UserGridID", GetType(Integer)), New DataColumn("ColumnIndex", GetType(Integer)), New DataColumn("ReorderIndex", GetType(Integer))})
        GetType(TELLERA.Common.Controls.GridSettings).GetField("dstGrids", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(objGrids, dstGrids)
        TELLERA.Common.Controls.Variables.TELLERAGridSettings = objGrids
    End Sub

End Module
