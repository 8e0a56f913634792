' Checks that two service order setups build a report from rows served by the loopback host, and
' give Nothing once that host fails. Each test routes the host's requests by the procedure name
' found in the request text, and the shared empty tables answer the other procedures. The order
' matters: a first GetReport must succeed before StatusCode is set to 500, so a second run could
' only show rows if earlier ones were kept.
Imports TELLERA.Reports

''' <summary>
''' The service order reports read their rows from the loopback App Facade host, which answers each
''' procedure with the rows made here.
''' </summary>
Public Class ServiceOrderReportTests

    ''' <summary>
    ''' Column lists with no rows, so the UDF and settings reads succeed but add nothing.
    ''' </summary>
    Private Shared ReadOnly strUDFs As String = AppFacadeHost.Table({"SOID:System.Int32", "Field:System.String"})
    Private Shared ReadOnly strSettings As String = AppFacadeHost.Table({"FieldName:System.String", "FieldValue:System.String"})

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' A run whose data cannot be read gives no report, not a report of the rows that the run
    ''' before it read.
    ''' </summary>
    <Fact>
    Public Sub ServiceOrders_WhoseDataCannotBeRead_GivesNoReport_NotTheRowsOfTheRunBefore()
        Dim strOrders As String = AppFacadeHost.Table({"CategoryDescription:System.String", "BookingDate:System.DateTime", "SOStartTime:System.DateTime", "GroupName:System.String", "SOID:System.Int32", "SeqNo:System.Int32"},
            "{""CategoryDescription"":""Catering"",""BookingDate"":""2026-03-02T00:00:00"",""SOStartTime"":""2026-03-02T09:00:00"",""GroupName"":""Drama Club"",""SOID"":7,""SeqNo"":1}")
        Dim strComments As String = AppFacadeHost.Table({"SOID:System.Int32", "ID:System.Int32"})
        ' The quotes around the main procedure's name keep it from matching the _UDFs and
        ' _Comments names, which begin with it; any other request gets the empty settings table.
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("""tellera_RPT_ServiceOrderForm"""), strOrders, If(r.Contains("tellera_RPT_ServiceOrderForm_UDFs"), strUDFs, If(r.Contains("tellera_RPT_ServiceOrderForm_Comments"), strComments, strSettings))))
            Dim objSetup As New ServiceOrders() With {.FormatID = 1}
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = objSetup.GetReport()
            Assert.Equal(7, CInt(CType(rpt.DataSource, DataView)(0)("SOID")))

            host.StatusCode = 500
            Assert.Null(objSetup.GetReport())
        End Using
    End Sub

    <Fact>
    Public Sub ServiceOrderSchedule_WhoseDataCannotBeRead_GivesNoReport()
        Dim strOrders As String = AppFacadeHost.Table({"CategoryDescription:System.String", "BookingDate:System.DateTime", "SOStartTime:System.DateTime", "GroupName:System.String", "SOID:System.Int32"},
            "{""CategoryDescription"":""Catering"",""BookingDate"":""2026-03-02T00:00:00"",""SOStartTime"":""2026-03-02T09:00:00"",""GroupName"":""Drama Club"",""SOID"":7}")
        Dim strHolidays As String = AppFacadeHost.Table({"Date:System.DateTime", "Description:System.String"})
        ' The schedule procedure is answered with a data set of two tables: the orders and an
        ' empty holiday list.
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_RPT_ServiceOrderSchedule"), AppFacadeHost.DataSet(strOrders, strHolidays), If(r.Contains("tellera_RPT_ServiceOrderForm_UDFs"), strUDFs, strSettings)))
            Dim objSetup As New ServiceOrderSchedule() With {.FormatID = 1}
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = objSetup.GetReport()
            Assert.Equal(7, CInt(CType(rpt.DataSource, DataView)(0)("SOID")))

            host.StatusCode = 500
            Assert.Null(objSetup.GetReport())
        End Using
    End Sub

End Class
