' Configures a browse field to show a user-defined field and wraps columns in SQL date and time
' expressions. SetFieldUDF stores the field's identity and picks a level label from the filter
' mode and intField. It then builds the select, group-by and filter SQL against a table alias
' numbered by intUDFCount, sets the data-type flags and calls SetJoins last. The two-argument and
' three-argument SetFilter overloads pass Nothing and String.Empty for the trailing arguments of a
' fuller overload.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Kernel.BaseObj
Imports TELLERA.QueryRequestDtos

Partial Public MustInherit Class BrowseField


    Public Sub SetFieldUDF(ByVal intUserDefinedFieldID As Integer, ByVal strUDFDescription As String, ByVal intUDFType As UDFFieldType, ByVal intUserDefinedFieldCount As Integer, ByVal multiSelect As Boolean)
        blnUDF = True
        intUDFID = intUserDefinedFieldID
        intUDFCount = intUserDefinedFieldCount
        intUDFFieldType = intUDFType
        strUDFName = strUDFDescription
        MultiSelectUDF = multiSelect

        ' strLevel is assigned only when a case matches. For any other intField in the Reservation
        ' or SchedulingObjects modes, or for any other filter mode, it keeps its earlier value.
        Select Case Filter.FilterType
            Case BrowseMode.Reservation, BrowseMode.SchedulingObjects
                Select Case intField
                    Case 75
                        strLevel = strReservation

                    Case 106
                        strLevel = strBookingDetail

                    Case 193
                        strLevel = TELLERASettings.GroupTitleSingular

                    Case BrowseFieldType.BookingRoom, BrowseFieldType.BookingBuilding
                        strLevel = strBooking

                    Case BrowseFieldType.mnuOptionsCourse
                        strLevel = strCourse
                End Select

            Case BrowseMode.Group
                strLevel = strGroup

            Case BrowseMode.Course
                strLevel = strCourse
        End Select

        strFieldName = strUDFDescription

        ' Each branch selects the table alias family for intField, and intUDFCount is appended so
        ' that several such fields can each join their own copy. For example, intField 193 with
        ' count 2 gives "tblUserDefinedFieldGroup2.FieldValue" for both group-by and filter.
        If intField = 106 Then
            ' The type number is written into the SQL as a literal, so for any one field the CASE
            ' always takes the same branch. Grouping and filtering use the raw FieldValue and not
            ' the GetListUDFValue result.
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedFieldSO" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedFieldSO" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedFieldSO" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        ElseIf intField = 193 Then
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedFieldGroup" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedFieldGroup" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedFieldGroup" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        ElseIf intField = BrowseFieldType.BookingRoom Then
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedFieldRoom" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedFieldRoom" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedFieldRoom" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        ElseIf intField = BrowseFieldType.BookingBuilding Then
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedFieldBuilding" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedFieldBuilding" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedFieldBuilding" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        ElseIf intField = BrowseFieldType.mnuOptionsCourse Then
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedFieldCourse" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedFieldCourse" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedFieldCourse" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        Else
            strTableField = "CASE " & CStr(intUDFFieldType) & " WHEN 4 THEN dbo.GetListUDFValue(" & CStr(intUDFID) & ",tblUserDefinedField" & CStr(intUDFCount) & ".FieldValue) ELSE tblUserDefinedField" & CStr(intUDFCount) & ".FieldValue END"
            strGroupByTableField = "tblUserDefinedField" & CStr(intUDFCount) & ".FieldValue"
            strTableFieldFilter = strGroupByTableField
        End If
        ' The operator starts at zero, and only the Text case below replaces it. Any type not
        ' listed keeps zero and leaves intFieldDataType and the flags unchanged.
        intOperator = CType(0, Constants.BrowseOperator)

        Select Case intUDFType
            Case UDFFieldType.Date
                intFieldDataType = FieldDataType.Date
                blnIsDateTime = True
            Case UDFFieldType.List
                intFieldDataType = FieldDataType.List
                blnList = True
            Case UDFFieldType.Numeric
                intFieldDataType = FieldDataType.Numeric
                blnIsNumeric = True
            Case UDFFieldType.Text
                intFieldDataType = FieldDataType.Text
                intOperator = CType(6, Constants.BrowseOperator)
        End Select

        ' SetJoins runs only after every field above has been assigned.
        SetJoins()
    End Sub


    ''' <summary>
    ''' Adds the hours and minutes of the column, as minutes, to SQL Server's day zero, so the date
    ''' and the seconds are dropped. For example, 14:35:20 on any day gives 875 minutes, which is
    ''' 1900-01-01 14:35.
    ''' </summary>
    Private Function TimeFieldOnly(ByVal strField As String) As String
        Return "DATEADD(mi, (DATEPART(hh, " & strField & ") * 60) + DATEPART(mi, " & strField & "), CAST(0 AS DATETIME))"
    End Function

    Private Function DateFieldOnly(ByVal strField As String) As String
        Return "dbo.DateOnly(" & strField & ")"
    End Function

    ''' <summary>
    ''' The number DATEPART(dw) returns for a given day depends on the session's DATEFIRST setting.
    ''' </summary>
    Private Function DateDayOfWeek(ByVal strField As String) As String
        Return "DATEPART(dw, " & strField & ")"
    End Function

    Public Sub SetFilter(ByVal intFilterOperator As Constants.BrowseOperator, ByVal Value1 As Object)
        SetFilter(intFilterOperator, Value1, Nothing, String.Empty)
    End Sub

    Public Sub SetFilter(ByVal intFilterOperator As Constants.BrowseOperator, ByVal Value1 As Object, ByVal Value2 As Object)
        SetFilter(intFilterOperator, Value1, Value2, String.Empty)
    End Sub
End Class
