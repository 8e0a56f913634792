Imports TELLERA.Reports

''' <summary>
''' The report setups' rules that need no server: the calendar's date range, the reporting period
''' of the report comment, and the menu entry that opens a setup form.
''' </summary>
Public Class ReportSetupTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Calendar_WithoutItsForm_WidensTheDatesToTheWeeksAroundTheMonths()
        Using watcher As New MessageWatcher()
            Dim objCalendar As New Calendar()
            objCalendar.StartDate = #3/17/2026#
            objCalendar.EndDate = #3/20/2026#

            ' The query goes to the data layer, whose server does not answer: the failed
            ' connection is reported and no report comes back, but the dates are widened before
            ' the query.
            Assert.Null(objCalendar.GetReport())
            Assert.NotEmpty(watcher.Messages)

            ' March 1, 2026 is a Sunday, the first day of the week, so the start moves back a
            ' whole week. April 1 is a Wednesday: the end moves 6 - 4 + 35 days past it, to 23:59.
            Assert.Equal(#2/22/2026#, objCalendar.StartDate)
            Assert.Equal(#5/8/2026 11:59:00 PM#, objCalendar.EndDate)
        End Using
    End Sub

    <Fact>
    Public Sub NoShowReport_CommentGivesTheReportingPeriod_OneDateWhenStartAndEndFallOnOneDay()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim objSetup As New NoShowReport()
            objSetup.ShowForm(frmBase)
            objSetup.FormatID = 1

            objSetup.StartDate = #3/2/2026 8:00:00 AM#
            objSetup.EndDate = #3/2/2026 5:00:00 PM#
            Assert.Equal("Reporting Period: 3/2/2026", ReportComment(objSetup.GetReport()))

            objSetup.EndDate = #3/6/2026#
            Assert.Equal("Reporting Period: 3/2/2026 thru 3/6/2026", ReportComment(objSetup.GetReport()))
            objSetup.Form.Close()
        End Using
        frmBase.Close()
    End Sub

    Private Shared Function ReportComment(ByVal rpt As DataDynamics.ActiveReports.ActiveReport) As String
        Return CType(rpt.Sections("PageHeader").Controls("txtReportComment"), DataDynamics.ActiveReports.TextBox).Text
    End Function

    <Fact>
    Public Sub RunReport_OpensTheSetupFormOfTheMenuEntryInTheBaseScreen()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Functions.RunReport("Reports", "NoShowReport", frmBase)
            Application.DoEvents()

            Dim frmSetup As Form = frmBase.MdiChildren.Single()
            Assert.IsType(Of frmReportSetupNoOptions)(frmSetup)
            Assert.True(frmSetup.Visible)
            frmSetup.Close()
        End Using
        frmBase.Close()
    End Sub

End Class
