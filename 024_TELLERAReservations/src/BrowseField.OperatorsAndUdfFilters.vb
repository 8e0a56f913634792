' Builds pieces of a SQL filter for one browse field and the list of comparison operators that
' field offers. The user-defined-field filters turn the first filter value into a quoted N'...'
' literal. They test it against a table alias made from the given table name and the UDF counter.
' The operator list depends on the list, date/time, numeric and search flags of the class. The
' campus helper picks a building column from the global campus location display setting.
Option Strict Off
Option Explicit On 




Imports TELLERA.Common.Constants.ConstantResolver
Imports TELLERA.Common.GlobalCatchException

Imports TELLERA.Common.GlobalCatchException.ExceptionNotifier


Imports TELLERA.Common.Localisation
Imports TELLERA.Common.Localisation.Resources


Imports CRE_ExceptionsRefactor = TELLERA.Common.GlobalCatchException
Imports TELLERA_Globals = TELLERA.Common.Globals
Imports DevExpress.XtraGrid.Columns
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Imports RE_ConstantsEnum = TELLERA.Common.Constants

Partial Public MustInherit Class BrowseField

    ''' <summary>
    ''' These values are compared against intFieldDataType, so their numbers matter as well as their
    ''' names.
    ''' </summary>
    Public Enum FieldDataType As Integer
        Text = 0
        List = 1
        [Date] = 2
        DateTime = 3
        Time = 4
        Search = 5
        Numeric = 6
        ParentChildComboBox = 7
        Money = 8
        Percent = 9
        ParentChildComboBox2 = 10
    End Enum

    ''' <summary>
    ''' Single quotes are doubled so the value can sit inside an N'...' literal, so O'Brien becomes
    ''' O''Brien. A DBNull value gives an empty string, so the filter compares against N''.
    ''' </summary>
    Private Function GetValue1ForSql() As String
        If IsDBNull(objValue1) Then
            Return String.Empty
        End If
        Return Replace(CStr(objValue1), "'", "''")
    End Function

    ''' <summary>
    ''' The alias is the table name followed by intUDFCount, so "UDF" with a count of 3 gives UDF3.
    ''' A single-select field casts the whole FieldValue to NVARCHAR(MAX) and compares it. A
    ''' multi-select field splits FieldValue with dbo.GetIDsFromCommaDelimited and matches if any
    ''' element equals the value. The trailing space lets these fragments be joined to other SQL.
    ''' </summary>
    Private Function GetUDFFilterEquals(ByVal tableName As String) As String
        Dim returnStr As String
        If Not MultiSelectUDF Then
            returnStr = "(" & tableName & CStr(intUDFCount) & ".UDFTypeID = " & intUDFID & " AND CAST(" & tableName & CStr(intUDFCount) & ".FieldValue AS NVARCHAR (MAX)) = N'" & GetValue1ForSql() & "') "
        Else
            returnStr = "(" & tableName & CStr(intUDFCount) & ".UDFTypeID = " & intUDFID & " AND EXISTS (SELECT U" & CStr(intUDFCount) & ".ID FROM dbo.GetIDsFromCommaDelimited(" & _
                                    tableName & CStr(intUDFCount) & ".FieldValue) AS U" & CStr(intUDFCount) & " WHERE CAST(U" & CStr(intUDFCount) & ".ID AS NVARCHAR(MAX)) = N'" & GetValue1ForSql() & "')) "
        End If
        Return returnStr
    End Function

    ''' <summary>
    ''' This mirrors the equals filter. For multi-select, NOT EXISTS means that no listed element
    ''' equals the value. The UDFTypeID test is kept in both branches so only rows of this UDF type
    ''' are considered.
    ''' </summary>
    Private Function GetUDFFilterDoesNotEqual(ByVal tableName As String) As String
        Dim returnStr As String
        If Not MultiSelectUDF Then
            returnStr = "(" & tableName & CStr(intUDFCount) & ".UDFTypeID = " & intUDFID & " AND CAST(" & tableName & CStr(intUDFCount) & ".FieldValue AS NVARCHAR (MAX)) <> N'" & GetValue1ForSql() & "') "
        Else
            returnStr = "(" & tableName & CStr(intUDFCount) & ".UDFTypeID = " & intUDFID & " AND NOT EXISTS (SELECT U" & CStr(intUDFCount) & ".ID FROM dbo.GetIDsFromCommaDelimited(" & _
                            tableName & CStr(intUDFCount) & ".FieldValue) AS U" & CStr(intUDFCount) & " WHERE CAST(U" & CStr(intUDFCount) & ".ID AS NVARCHAR(MAX)) = N'" & GetValue1ForSql() & "')) "
        End If
        Return returnStr
    End Function


    ''' <summary>
    ''' Equals and does not equal are offered for every field, and list fields get nothing more. The
    ''' view sorts by Description, so operators appear alphabetically rather than in the order they
    ''' were added.
    ''' </summary>
    Public Function GetOperators() As DataView
        Dim objReturnTable As DataTable
        Dim objReturnView As DataView

        objReturnTable = New DataTable("Data")
        objReturnTable.Columns.Add("Description", Type.GetType("System.String"))
        objReturnTable.Columns.Add("ID", Type.GetType("System.Int32"))
        AddOperatorRow(objReturnTable, "equals", Common.Constants.BrowseOperator.Equal)
        AddOperatorRow(objReturnTable, "does not equal", Common.Constants.BrowseOperator.NotEqual)

        If Not blnList Then
            AddOperatorRow(objReturnTable, "is empty", Common.Constants.BrowseOperator.IsEmpty)
            AddOperatorRow(objReturnTable, "is not empty", Common.Constants.BrowseOperator.IsNotEmpty)

            ' Range operators are offered only to date/time or numeric fields. Other fields get
            ' like and not like, but Search fields get them only when the field is Filter_Code.
            If blnIsDateTime OrElse blnIsNumeric Then
                AddOperatorRow(objReturnTable, "between", Common.Constants.BrowseOperator.Between)
                AddOperatorRow(objReturnTable, "greater than", Common.Constants.BrowseOperator.GreaterThan)
                AddOperatorRow(objReturnTable, "greater than or equal to", Common.Constants.BrowseOperator.GreaterThanEqualTo)
                AddOperatorRow(objReturnTable, "less than", Common.Constants.BrowseOperator.LessThan)
                AddOperatorRow(objReturnTable, "less than or equal to", Common.Constants.BrowseOperator.LessThanEqualTo)
            Else
                If intFieldDataType <> FieldDataType.Search OrElse intField = Common.Constants.BrowseFieldType.Filter_Code Then
                    AddOperatorRow(objReturnTable, "like", Common.Constants.BrowseOperator.Like)
                    AddOperatorRow(objReturnTable, "not like", Common.Constants.BrowseOperator.NotLike)
                End If
            End If
        End If

        objReturnView = New DataView
        objReturnView.Table = objReturnTable
        objReturnView.Sort = "Description"
        ' With new rows and deletes turned off, controls bound to the view cannot change the
        ' operator list.
        objReturnView.AllowNew = False
        objReturnView.AllowDelete = False
        Return objReturnView
    End Function

    ''' <summary>
    ''' The column is qualified with the given table. Any display setting other than Code or
    ''' LongDescription returns an empty string.
    ''' </summary>
    Private Function getCampusBuilding(ByVal table As String) As String
        Select Case TELLERA_Globals.Variables.TELLERASettings.CampusLocationDisplay
            Case Common.Constants.CampusLocationDisplay.Code
                Return table & ".BuildingCode"
            Case Common.Constants.CampusLocationDisplay.LongDescription
                Return table & ".Description"
        End Select
        Return String.Empty
    End Function

End Class
