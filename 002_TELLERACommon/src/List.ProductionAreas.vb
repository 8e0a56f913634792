Imports System.Data.SqlClient

Partial Public Class List

    ''' <summary>
    ''' Production areas of a category. The procedure returns every area with its "(none)" (ID 0)
    ''' and "(all)" (ID -1) rows; the flags narrow them through the row filter, and intIncludeID
    ''' (-9999 for none) is kept whatever the other conditions say.
    ''' </summary>
    Public Shared Function ProductionAreas(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlParameterCollection = dacCommon.ParameterCollection
        Dim lstFilter As New List(Of String)

        If blnShowNone = False Then lstFilter.Add("ID <> " & Constants.None)
        If blnShowAll = False Then lstFilter.Add("ID <> " & Constants.All)
        If blnShowActive = False Then lstFilter.Add("Active <> 1")
        If blnShowInactive = False Then lstFilter.Add("Active <> 0")

        Dim strBaseFilter As String = String.Join(" AND ", lstFilter)
        If strBaseFilter <> String.Empty AndAlso intIncludeID <> Constants.EMSIDNothing Then strBaseFilter = "(" & strBaseFilter & ") OR ID = " & intIncludeID

        prmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        ProductionAreas = dacCommon.Retrieve("tellera_COM_List_ProductionAreas", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function

End Class
