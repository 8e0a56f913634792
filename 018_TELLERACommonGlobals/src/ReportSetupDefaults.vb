' Keeps the current user's default report setup for each report in memory, lets callers read and
' replace those defaults, and writes the changed ones back through a stored procedure. The
' constructor loads the user's rows. Save replaces a row in memory and marks it with Changed = 1,
' GetReportSetupDefault reads a row, and SaveAll sends only the marked rows. Lookups and SaveAll
' all work by setting RowFilter on the one shared view, so the filter left on the view depends on
' which of them ran last.
Imports System.Data.SqlClient
Imports TELLERA.Common.DataAccess

Public Class ReportSetupDefaults
    Implements IDisposable
    ''' <summary>
    ''' The Changed column does not exist in the table; the query supplies it as 0 and Save sets it
    ''' to 1 to mark rows waiting to be written.
    ''' </summary>
    Private dvwReportSetupDefaults As DataView

    Public Sub New()
        LoadReportSetupDefaults()
    End Sub

    ''' <summary>
    ''' Loads report setup filter defaults.
    ''' </summary>
    Public Sub LoadReportSetupDefaults()
        Dim dac As New DataAccessComponent
        Try
        ' Assigning a new view here throws away any unsaved Changed rows. Freshly loaded rows
        ' start at 0, so SaveAll never resends them.
        dvwReportSetupDefaults = dac.Retrieve("SELECT UserID, ReportID, DefaultReportSetupID, 0 AS Changed " & _
                                                "FROM tblUserReportSetupDefault " & _
                                                "WHERE UserID = " & TELLERAUser.ID, CType(Nothing, List(Of SqlParameter)))
        dvwReportSetupDefaults.AllowDelete = True
        dvwReportSetupDefaults.AllowNew = True
        Finally
        dac.Dispose()
        dac = Nothing
        End Try
    End Sub

    Public Sub Save(intReportID As Integer, intDefaultReportSetupID As Integer)
        Dim dvwSetting As DataRowView = FindSetting(intReportID)
        ' A new row is built only when none exists or its stored values differ. Saving the same
        ' value again leaves the existing row and its Changed flag unchanged.
        If dvwSetting Is Nothing OrElse Not (dvwSetting("UserID") = TELLERAUser.ID) OrElse Not (dvwSetting("ReportID") = intReportID) _
        OrElse Not (dvwSetting("DefaultReportSetupID") = intDefaultReportSetupID) Then

            Dim drwSetting As DataRow = dvwReportSetupDefaults.Table.NewRow()
            drwSetting("UserID") = TELLERAUser.ID
            drwSetting("ReportID") = intReportID
            drwSetting("DefaultReportSetupID") = intDefaultReportSetupID
            drwSetting("Changed") = 1

            ' The old row is deleted and the deletion accepted, so each report keeps one row.
            ' AcceptChanges commits to the DataTable only, not to the database.
            If Not dvwSetting Is Nothing Then
                dvwSetting.Row.Delete()
                dvwReportSetupDefaults.Table.AcceptChanges()
            End If

            dvwReportSetupDefaults.Table.Rows.Add(drwSetting)
            dvwReportSetupDefaults.Table.AcceptChanges()
        End If
    End Sub

    Public Function GetReportSetupDefault(intReportID As Integer) As Integer
        Dim dvwSetting As DataRowView = FindSetting(intReportID)
        If dvwSetting Is Nothing Then
            ' A return of 0 means no default is stored for this report.
            Return 0
        Else
            Return dvwSetting("DefaultReportSetupID")
        End If
    End Function

    Public Sub SaveAll()
        Dim dac As New DataAccessComponent(True)
        Try
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        ' Each marked row is sent with freshly cleared parameters. The Changed flags are not reset
        ' here, so a second SaveAll sends the same rows again.
        dvwReportSetupDefaults.RowFilter = "Changed <> 0"
        For Each dvwSetting As DataRowView In dvwReportSetupDefaults
            params.Clear()
            params.Add("@UserID", SqlDbType.Int).Value = dvwSetting("UserID")
            params.Add("@ReportID", SqlDbType.NVarChar).Value = dvwSetting("ReportID")
            params.Add("@DefaultReportSetupID", SqlDbType.Int).Value = dvwSetting("DefaultReportSetupID")
            dac.Execute("tellera_SYS_SaveReportSetupDefaults", params)
        Next
        Finally
        dac.Dispose()
        dac = Nothing
        End Try
    End Sub

    Private Function FindSetting(intReportID As Integer) As DataRowView
        Dim dvwSetting As DataRowView = Nothing
        ' Filters on the current user and the report. Any non-zero Count counts as True, and the
        ' first match is returned, or Nothing if there is none.
        dvwReportSetupDefaults.RowFilter = "UserID = " & TELLERAUser.ID & " AND ReportID = " & intReportID
        If dvwReportSetupDefaults.Count Then dvwSetting = dvwReportSetupDefaults.Item(0)
        Return dvwSetting
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the view; any later lookup or save on this instance would find the field set to
        ' Nothing.
        If Not dvwReportSetupDefaults Is Nothing Then
            dvwReportSetupDefaults.Dispose()
            dvwReportSetupDefaults = Nothing
        End If
    End Sub
End Class
