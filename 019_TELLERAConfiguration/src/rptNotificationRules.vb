Imports TELLERA.Common.Globals

''' <summary>
''' The notification rules report that frmNotificationRuleBrowse prints: one row per rule (its
''' description and the summary the browse writes), and under it the rule's users, email
''' addresses, statuses, rooms and event types, each a rptNotificationRuleDetails over the rows of
''' its list whose NotificationRuleID is the rule's. A list left as Nothing or empty is skipped.
''' </summary>
Public Class rptNotificationRules
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Private dvwUsers As DataView
    Private dvwEmailAddresses As DataView
    Private dvwStatuses As DataView
    Private dvwRooms As DataView
    Private dvwEventTypes As DataView
    Private txtID As DataDynamics.ActiveReports.TextBox
    Private subUsers As New DataDynamics.ActiveReports.SubReport
    Private subEmailAddresses As New DataDynamics.ActiveReports.SubReport
    Private subStatuses As New DataDynamics.ActiveReports.SubReport
    Private subRooms As New DataDynamics.ActiveReports.SubReport
    Private subEventTypes As New DataDynamics.ActiveReports.SubReport

    Public Sub New()
        MyBase.New("Notification Rules")
        AddColumn("Description", "Description", 2.5!)
        AddColumn("Summary", "Summary", 4.8125!)
        txtID = AddColumn(String.Empty, "ID", 0.0!)
        txtID.Visible = False
        For Each subReport As DataDynamics.ActiveReports.SubReport In New DataDynamics.ActiveReports.SubReport() {subUsers, subEmailAddresses, subStatuses, subRooms, subEventTypes}
            subReport.Left = 0.25!
            subReport.Size = New SizeF(4.0!, 0.1875!)
            Detail.Controls.Add(subReport)
        Next
    End Sub

    Public WriteOnly Property Users() As DataView
        Set(ByVal value As DataView)
            dvwUsers = value
        End Set
    End Property

    Public WriteOnly Property EmailAddresses() As DataView
        Set(ByVal value As DataView)
            dvwEmailAddresses = value
        End Set
    End Property

    Public WriteOnly Property Statuses() As DataView
        Set(ByVal value As DataView)
            dvwStatuses = value
        End Set
    End Property

    Public WriteOnly Property Rooms() As DataView
        Set(ByVal value As DataView)
            dvwRooms = value
        End Set
    End Property

    Public WriteOnly Property EventTypes() As DataView
        Set(ByVal value As DataView)
            dvwEventTypes = value
        End Set
    End Property

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim sngTop As Single = 0.21875!
            sngTop = SetDetails(subUsers, dvwUsers, "Users", False, sngTop)
            sngTop = SetDetails(subEmailAddresses, dvwEmailAddresses, "Email Addresses", False, sngTop)
            sngTop = SetDetails(subStatuses, dvwStatuses, "Statuses", False, sngTop)
            sngTop = SetDetails(subRooms, dvwRooms, Variables.TELLERASettings.RoomTitlePlural, True, sngTop)
            SetDetails(subEventTypes, dvwEventTypes, "Event Types", False, sngTop)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the rule's rows of dvwList in subReport at sngTop and returns the top of the next
    ''' list; a list without rows for the rule hides its subreport and leaves the top unchanged.
    ''' </summary>
    Private Function SetDetails(ByVal subReport As DataDynamics.ActiveReports.SubReport, ByVal dvwList As DataView, ByVal strHeader As String, ByVal blnBuildings As Boolean, ByVal sngTop As Single) As Single
        subReport.Report = Nothing
        subReport.Visible = False
        If dvwList Is Nothing Then Return sngTop

        dvwList.RowFilter = "NotificationRuleID = " & CInt(Me.Fields("ID").Value)
        If dvwList.Count = 0 Then Return sngTop

        Dim rpt As New rptNotificationRuleDetails
        rpt.HeaderText = strHeader
        rpt.SmallFont = True
        rpt.ShowBuildingHeader = blnBuildings
        rpt.DataSource = dvwList
        subReport.Report = rpt
        subReport.Top = sngTop
        subReport.Visible = True
        Return sngTop + subReport.Height + 0.01!
    End Function

End Class
