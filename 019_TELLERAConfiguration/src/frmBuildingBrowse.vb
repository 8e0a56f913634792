' Lists buildings and prints building reports. SetObjects prepares the list and hides the
' categories menu when the Category license key is absent. GetListData supplies the rows, and New
' and Edit open frmBuildingEdit on a fresh Building. EnableButtons disables New once the building
' count reaches the configured limit. Print either runs the list report at once or shows a report
' menu whose items pass through PrintReport, which sets Report and ReportDataSource before
' RunReport.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Partial Public Class frmBuildingBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " CONTEXT MENUS "

    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rpt As New rptBuildings
        PrintReport(rpt, "List")
    End Sub

    Private Sub mnuHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHours.Click
        Dim rpt As New rptBuildingHours
        PrintReport(rpt, "Hours")
    End Sub
    Private Sub mnuCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCategories.Click
        Dim rpt As New rptBuildingCategories
        PrintReport(rpt, "Categories")
    End Sub

#End Region

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New Building
        ListType = Common.Globals.Variables.TELLERASettings.BuildingTitlePlural
        Project = BrowseProject.None
        HideViewOptions = True

        If Not Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Category) Then
            mnuCategories.Visible = False
        End If

    End Sub

    Protected Overrides Sub Print()

        ' Without the Category license the list report prints straight away; otherwise the menu
        ' opens at btnPrint's left edge, just below the button.
        If Not Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Category) Then
            Dim rpt As New rptBuildings
            PrintReport(rpt, "List")
        Else
            ctxPrint.Show(Me, New System.Drawing.Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
        End If
    End Sub

    Private Function BuildingLimitExceeded() As Boolean
        Dim intCount As Integer

        Try
            ' When BuildingLimit is exactly 9999 the count query is skipped and the limit counts
            ' as not reached.
            If Variables.TELLERASettings.BuildingLimit = 9999 Then Return False

            Dim dacData As New DataAccessComponent
            Dim dtrData As System.Data.DataTableReader = dacData.ExecuteReader("SELECT COUNT(BuildingID) AS BuildingCount FROM sBuildingLimit")

            ' If no row comes back, intCount stays 0, so any positive limit is not reached.
            If dtrData.Read Then
                intCount = CType(dtrData("BuildingCount"), Integer)
            End If
            dtrData.Close()
            dacData.Dispose()
            dtrData = Nothing

            ' With a limit of 5, a count of 5 returns True and disables New, while a count of 4
            ' returns False.
            Return intCount >= Variables.TELLERASettings.BuildingLimit

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Function

#Region " ABSTRACT METHODS "

    Protected Overloads Overrides Sub NewItem()
        TELLERAObject = New Building
        OpenItem(New frmBuildingEdit(TELLERAObject))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New Building
        ' The edit form opens only when the base EditItem returns True.
        If MyBase.EditItem() Then OpenItem(New frmBuildingEdit(TELLERAObject))
    End Function

    Protected Overrides Function GetListData() As System.Data.DataView
        ' Super users get the list without a user ID; every other user's list is requested with
        ' their ID.
        If Variables.TELLERAUser.Type = Common.Constants.UserType.Super Then
            Return Common.List.Buildings(False, False, True)
        Else
            Return Common.List.Buildings(False, False, True, Variables.TELLERAUser.ID, False, True)
        End If
    End Function

#End Region

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()
        ' The count is queried again each time the buttons are re-enabled, so New reflects
        ' additions and deletions.
        btnNew.Enabled = Not BuildingLimitExceeded()
    End Sub

#Region " REPORTS "

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)

        Try
            Cursor = Cursors.WaitCursor

            Report = rpt

            Select Case strType
                Case "List"
                    ReportDataSource = Common.ReportData.Buildings
                Case "Hours"
                    ' The hours report shows its own form under the MDI parent and exits before
                    ' RunReport; Finally still restores the cursor.
                    Dim rptHours As New TELLERA.Configuration.BuildingHoursReport
                    rptHours.ShowForm(MdiParent)
                    Exit Sub
                Case "Categories"
                    ReportDataSource = Common.ReportData.BuildingCategories
            End Select

            RunReport()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region



End Class
