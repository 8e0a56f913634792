''' <summary>
''' A list report of the rows of its data source: the company name and ReportName at the top, one
''' column per field of the data, one line per row. The list reports of the groups and the check-in
''' status are built on it.
''' </summary>
Public Class rptDataList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As New DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As New DataDynamics.ActiveReports.PageFooter
    Private ReadOnly lblCompanyName As New DataDynamics.ActiveReports.Label
    Private ReadOnly lblTitle As New DataDynamics.ActiveReports.Label
    Private strReportName As String = String.Empty

    Public Sub New()
        MyBase.New()
        lblCompanyName.Name = "lblCompanyName"
        lblCompanyName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        lblCompanyName.Location = New System.Drawing.PointF(0.0!, 0.0!)
        lblCompanyName.Size = New System.Drawing.SizeF(5.0!, 0.2!)
        lblTitle.Name = "lblTitle"
        lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        lblTitle.Location = New System.Drawing.PointF(0.0!, 0.22!)
        lblTitle.Size = New System.Drawing.SizeF(7.5!, 0.25!)
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Controls.Add(lblCompanyName)
        Me.PageHeader.Controls.Add(lblTitle)
        Me.PageHeader.Height = 0.75!
        Me.Detail.Name = "Detail"
        Me.Detail.Height = 0.2!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Height = 0.05!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property

    ''' <summary>
    ''' Lays out one column per field of the data source, sharing the print width.
    ''' </summary>
    Private Sub rptDataList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblTitle.Text = strReportName
            Dim dtbData As DataTable = Nothing
            If TypeOf Me.DataSource Is DataView Then
                dtbData = CType(Me.DataSource, DataView).Table
            ElseIf TypeOf Me.DataSource Is DataTable Then
                dtbData = CType(Me.DataSource, DataTable)
            End If
            If dtbData Is Nothing OrElse dtbData.Columns.Count = 0 Then Exit Sub

            Dim sngWidth As Single = Me.PrintWidth / dtbData.Columns.Count
            For i As Integer = 0 To dtbData.Columns.Count - 1
                Dim col As DataColumn = dtbData.Columns(i)
                Dim lbl As New DataDynamics.ActiveReports.Label
                lbl.Name = "lblColumn" & i
                lbl.Text = col.ColumnName
                lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
                lbl.Location = New System.Drawing.PointF(i * sngWidth, 0.52!)
                lbl.Size = New System.Drawing.SizeF(sngWidth, 0.2!)
                Me.PageHeader.Controls.Add(lbl)

                Dim txt As New DataDynamics.ActiveReports.TextBox
                txt.Name = "txtColumn" & i
                txt.DataField = col.ColumnName
                txt.Font = New System.Drawing.Font("Arial", 8.0!)
                txt.Location = New System.Drawing.PointF(i * sngWidth, 0.0!)
                txt.Size = New System.Drawing.SizeF(sngWidth, 0.2!)
                If col.DataType Is GetType(DateTime) Then txt.OutputFormat = Variables.TELLERAUser.FormatDateShort
                Me.Detail.Controls.Add(txt)
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class

''' <summary>
''' The selected groups (tellera_RPT_List_Groups), sorted by group type and name.
''' </summary>
Public Class rptGroups
    Inherits rptDataList
End Class

''' <summary>
''' The contacts of the selected groups (tellera_RPT_List_Groups_ContactSummary).
''' </summary>
Public Class rptGroupsContactSummary
    Inherits rptDataList
End Class

''' <summary>
''' The check-in status list as the Check In Status window filters it.
''' </summary>
Public Class rptCheckInStatus
    Inherits rptDataList

    Public Sub New()
        MyBase.New()
        Me.ReportName = "Check In Status"
    End Sub
End Class

''' <summary>
''' The saved query definitions that the query builder's browser prints (tellera_RPT_List_DataExtractionFilters).
''' </summary>
Public Class rptDataExtractionFilters
    Inherits rptDataList

    Public Sub New()
        MyBase.New()
        Me.ReportName = "Query Definitions"
    End Sub
End Class
