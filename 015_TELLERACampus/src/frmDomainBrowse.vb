' Lists campus domains in a browse grid and opens the domain editor for new or existing entries.
' SetObjects tells the base browse form which object type, project and list title to use, and
' GetListData supplies the rows sorted by description. New and edit both open frmDomainEdit on a
' fresh Domain with Configuration set. Print opens a context menu whose three items each build a
' report and hand it to PrintReport, which picks the matching report data source by a string key
' and runs it.
Imports TELLERA.Common.Globals

Public Class frmDomainBrowse

#Region " Private Methods "

    ''' <summary>
    ''' Each print menu handler pairs a report class with the key PrintReport uses to choose its
    ''' data source, so the key must match one of the Case strings there.
    ''' </summary>
    Private Sub mnuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Const REPORT As String = "List"
        Dim rpt As New rptDomains
        PrintReport(rpt, REPORT)
    End Sub

    Private Sub mnuRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRooms.Click
        Const REPORT As String = "Rooms"
        Dim rpt As New rptDomainRooms
        PrintReport(rpt, REPORT)
    End Sub

    Private Sub mnuSubjects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSubjects.Click
        Const REPORT As String = "Subjects"
        Dim rpt As New rptDomainSubjects
        PrintReport(rpt, REPORT)
    End Sub

#End Region

#Region " Form Methods "

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        'Identify TELLERAObject for Edit.
        Me.TELLERAObject = New Domain
        'Identify Browse Project for Data.
        Me.Project = Common.BaseObjects.BrowseForm.BrowseProject.TELLERACampus
        'Identify Browse ListType for Data.
        Me.ListType = Variables.TELLERASettings.DomainTitlePlural
        'Turn Template View Options off
        Me.HideViewOptions = True
    End Sub

    ''' <summary>
    ''' The menu captions come from the terminology settings, so they follow whatever plural names
    ''' are configured for rooms and subjects.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.mnuRooms.Text = Variables.TELLERASettings.RoomTitlePlural
        Me.mnuSubjects.Text = Variables.TELLERASettings.SubjectTitlePlural
    End Sub

#End Region

#Region " Data Methods "

    Protected Overrides Sub Print()
        ' The menu is anchored at the button's bottom-left corner, so it drops down directly below
        ' the Print button.
        ctxPrint.Show(Me, New Point(Me.btnPrint.Left, Me.btnPrint.Top + Me.btnPrint.Height))
    End Sub

    ''' <summary>
    ''' A new Domain is built before the base call; the editor opens only when MyBase.EditItem
    ''' returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New Domain
        CType(Me.TELLERAObject, Domain).Configuration = True
        If MyBase.EditItem() Then
            OpenItem(New frmDomainEdit(CType(Me.TELLERAObject, Domain)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New Domain
        CType(Me.TELLERAObject, Domain).Configuration = True
        OpenItem(New frmDomainEdit(CType(Me.TELLERAObject, Domain)))
    End Sub

    ''' <summary>
    ''' The view must expose a Description column, or setting Sort fails.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView
        GetListData = Common.List.CampusDomains(False)
        GetListData.Sort = "Description"
    End Function

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)
        Try
            Me.Report = rpt
            ' A key that matches no Case leaves ReportDataSource at its previous value, and
            ' RunReport still runs.
            Select Case strType
                Case "List"
                    ReportDataSource = Common.ReportData.CampusDomains
                Case "Rooms"
                    ReportDataSource = Common.ReportData.CampusDomainRooms
                Case "Subjects"
                    ReportDataSource = Common.ReportData.CampusDomainSubjects
            End Select
            RunReport()
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        Finally
            ' The cursor is reset to default whether the report runs or fails.
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
