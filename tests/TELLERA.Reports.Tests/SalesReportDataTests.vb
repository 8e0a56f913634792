Imports TELLERA.Reports

''' <summary>
''' The rows the sales setups hand to their reports, read from the loopback App Facade host, which
''' answers the report's procedure with the rows made here.
''' </summary>
Public Class SalesReportDataTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>Three bookings: one charged, one charged but discounted to nothing, one without a charge.</summary>
    Private Shared Function Bookings(ParamArray astrMoreColumns() As String) As String
        Dim astrColumns() As String = {"CurrencyDescription:System.String", "Date:System.DateTime", "TimeEventStart:System.DateTime", "BookingID:System.Int32", "Category:System.String", "Charges:System.Decimal", "Amount:System.Decimal"}
        Dim strMore As String = String.Concat(astrMoreColumns.Select(Function(s) ",""" & s.Split(":"c)(0) & """:""Booked"""))
        Return AppFacadeHost.Table(astrColumns.Concat(astrMoreColumns).ToArray(),
            "{""CurrencyDescription"":""USD"",""Date"":""2026-03-02T00:00:00"",""TimeEventStart"":""2026-03-02T09:00:00"",""BookingID"":1,""Category"":""Room"",""Charges"":50,""Amount"":50" & strMore & "}",
            "{""CurrencyDescription"":""USD"",""Date"":""2026-03-02T00:00:00"",""TimeEventStart"":""2026-03-02T13:00:00"",""BookingID"":2,""Category"":""Room"",""Charges"":20,""Amount"":0" & strMore & "}",
            "{""CurrencyDescription"":""USD"",""Date"":""2026-03-03T00:00:00"",""TimeEventStart"":""2026-03-03T09:00:00"",""BookingID"":3,""Category"":""Room"",""Charges"":0,""Amount"":0" & strMore & "}")
    End Function

    ''' <summary>
    ''' Shows the setup's form in a base screen with zero charges left out and zero amounts shown,
    ''' builds the report and returns the booking IDs of its rows.
    ''' </summary>
    Private Shared Function BookingIDs(ByVal fnSetup As Func(Of Common.BaseObjects.ReportSetup), ByVal strProcedure As String, ByVal strRows As String) As Integer()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Try
            Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains(strProcedure), strRows, Nothing))
                frmBase.Show()
                Dim objSetup As Common.BaseObjects.ReportSetup = fnSetup()
                objSetup.ShowForm(frmBase)
                objSetup.FormatID = 1
                CType(FormReflection.Member(objSetup.Form, "_chkNoCharges").GetValue(objSetup.Form), CheckBox).Checked = False
                CType(FormReflection.Member(objSetup.Form, "_chkShowZeroAmounts").GetValue(objSetup.Form), CheckBox).Checked = True

                Dim rpt As DataDynamics.ActiveReports.ActiveReport = objSetup.GetReport()
                objSetup.Form.Close()
                Return CType(rpt.DataSource, DataView).Cast(Of DataRowView)().Select(Function(drv) CInt(drv("BookingID"))).ToArray()
            End Using
        Finally
            frmBase.Close()
        End Try
    End Function

    ''' <summary>
    ''' Leaving zero charges out drops the booking without a charge; with zero amounts shown, the
    ''' charged booking whose amount comes to nothing stays.
    ''' </summary>
    <Fact>
    Public Sub SalesbyBooking_WithoutZeroCharges_ButShowingZeroAmounts_KeepsAChargedBookingOfNoAmount()
        Assert.Equal({1, 2}, BookingIDs(Function() New SalesbyBooking(), "tellera_RPT_SalesbyBooking", Bookings()))
    End Sub

    <Fact>
    Public Sub StatusChangesByBooking_WithoutZeroCharges_ButShowingZeroAmounts_KeepsAChargedBookingOfNoAmount()
        Assert.Equal({1, 2}, BookingIDs(Function() New StatusChangesByBooking(), "tellera_RPT_StatusChangesByBooking", Bookings("Status:System.String")))
    End Sub

    ''' <summary>
    ''' A memorized setup run without its form, as the automated reports run it, sends the saved
    ''' Booking Starts Only choice to the procedure.
    ''' </summary>
    <Fact>
    Public Sub SalesbyResource_RunFromItsSavedSettings_SendsTheSavedBookingStartsOnly()
        Dim strSettings As String = AppFacadeHost.Table({"FieldName:System.String", "FieldValue:System.String"},
            "{""FieldName"":""BookingStartsOnly"",""FieldValue"":""0""}")
        Dim strSales As String = AppFacadeHost.Table({"CurrencyDescription:System.String", "CategoryDescription:System.String", "ResourceDescription:System.String", "Amount:System.Decimal"},
            "{""CurrencyDescription"":""USD"",""CategoryDescription"":""Catering"",""ResourceDescription"":""Coffee"",""Amount"":40}")
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_RPT_Settings"), strSettings, If(r.Contains("tellera_RPT_SalesbyResource"), strSales, Nothing)))
            Dim objSetup As New SalesbyResource(5) With {.FormatID = 1}
            Assert.Equal(1, CType(objSetup.GetReport().DataSource, DataView).Count)

            Dim strRequest As String = host.Requests.Single(Function(r) r.Contains("tellera_RPT_SalesbyResource"))
            Assert.Matches("""@BookingStartsOnly"",""Value"":false", strRequest)
        End Using
    End Sub

End Class
