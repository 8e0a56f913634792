' Lists calendar formats in a browse and builds the data for their report. SetObjects configures
' the inherited browse, GetListData fills the list, and GetReportData loads formats and their
' fields from one stored procedure. The field view goes to the report before the format view is
' returned. NewItem and EditItem open the edit form.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess

Public Class frmCalendarFormatBrowse

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New CalendarFormat
        Me.Project = BrowseProject.None
        Me.ListType = "Calendar Formats"
        Me.HideViewOptions = True  'This browse doesn't need it
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return List.CalendarFormats(False)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return CalendarFormats()
    End Function

    Private Function CalendarFormats() As DataView
        Try
            Dim objData As New DataAccessComponent
            Dim dvTeams As New DataView
            Dim dvFields As New DataView
            'Retrieves data
            Dim dsCalFormats As DataSet = objData.RetrieveDataset("tellera_RPT_List_CalendarFormats")
            ' Table 0 holds the formats and table 1 their fields, so the stored procedure must
            ' return them in that order.
            dvTeams.Table = dsCalFormats.Tables(0)
            dvFields.Table = dsCalFormats.Tables(1)
            dvTeams.Sort = "Description"
            dvFields.Sort = "Sequence"
            'Add the Field Name column and do the lookup
            dvFields.Table.Columns.Add("FieldName", Type.GetType("System.String"))
            For Each drvField As DataRowView In dvFields
                drvField("FieldName") = [Functions].GetCalendarField(CType(CInt(drvField("FieldID")), CalendarField))
            Next
            'Set the Field dataview on the report
            DirectCast(Report, rptCalendarFormats).CalendarFormatFields = dvFields
            objData.Dispose()
            objData = Nothing
            dsCalFormats = Nothing
            Return dvTeams
        Catch ex As Exception
            [Functions].ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub NewItem()
        Me.OpenItem(New frmCalendarFormatEdit(New CalendarFormat))
    End Sub
    Protected Overrides Function EditItem() As Boolean
        ' The base EditItem works on this new object, which is passed to the edit form only when
        ' that call returns True.
        Me.TELLERAObject = New CalendarFormat
        If MyBase.EditItem Then Me.OpenItem(New frmCalendarFormatEdit(DirectCast(Me.TELLERAObject, CalendarFormat)))
    End Function

End Class
