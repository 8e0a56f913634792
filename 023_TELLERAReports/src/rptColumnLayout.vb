Imports DataDynamics.ActiveReports

''' <summary>
''' Layout of the reports whose designer files this project does not hold: the company name, title
''' and comment at the top of each page, one detail line per row with a text box for each column of
''' the data source, and the footer date and page number at the foot of each page. Group headers
''' are named as the report setups name them and break on the field given with the name.
''' </summary>
Public Class rptColumnLayout
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As New PageHeader With {.Name = "PageHeader", .Height = 0.75!}
    Private WithEvents Detail As New Detail With {.Name = "Detail", .Height = 0.1875!}
    Private WithEvents PageFooter As New PageFooter With {.Name = "PageFooter", .Height = 0.25!}
    Private lblCompanyName As New Label With {.Name = "lblCompanyName", .Top = 0.0!, .Left = 0.0!, .Width = 4.0!, .Height = 0.25!}
    Private lblReportTitle As New Label With {.Name = "lblReportTitle", .Top = 0.0!, .Left = 4.0!, .Width = 3.5!, .Height = 0.25!}
    Private txtReportComment As New TextBox With {.Name = "txtReportComment", .Top = 0.25!, .Left = 0.0!, .Width = 7.5!, .Height = 0.1875!}
    Private lblReportFooterDate As New Label With {.Name = "lblReportFooterDate", .Top = 0.0!, .Left = 0.0!, .Width = 3.0!, .Height = 0.1875!}
    Private lblPages As New Label With {.Name = "lblPages", .Top = 0.0!, .Left = 6.0!, .Width = 1.5!, .Height = 0.1875!}
    Private txtPageNumber As New TextBox With {.Name = "txtPageNumber", .Visible = False, .SummaryType = SummaryType.PageCount, .SummaryRunning = SummaryRunning.All}
    Private txtNumberOfPages As New TextBox With {.Name = "txtNumberOfPages", .Visible = False, .SummaryType = SummaryType.PageCount}

    ''' <param name="strTitle">The report title.</param>
    ''' <param name="strGroups">Each group as "SectionName=DataField", outermost first.</param>
    Public Sub New(ByVal strTitle As String, ByVal ParamArray strGroups() As String)
        lblReportTitle.Text = strTitle
        PageHeader.Controls.AddRange(New ARControl() {lblCompanyName, lblReportTitle, txtReportComment})
        PageFooter.Controls.AddRange(New ARControl() {lblReportFooterDate, lblPages, txtPageNumber, txtNumberOfPages})
        Sections.Add(PageHeader)
        For Each strGroup As String In strGroups
            Dim strParts() As String = strGroup.Split("="c)
            Sections.Add(New GroupHeader With {.Name = strParts(0), .DataField = strParts(1), .Height = 0.0!})
        Next
        Sections.Add(Detail)
        For intGroup As Integer = strGroups.Length - 1 To 0 Step -1
            Sections.Add(New GroupFooter With {.Name = "gf" & strGroups(intGroup).Split("="c)(0), .Height = 0.0!})
        Next
        Sections.Add(PageFooter)
    End Sub

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Text = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return lblReportTitle.Text
        End Get
    End Property

    Private Sub rptColumnLayout_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            If TELLERASettings IsNot Nothing Then lblCompanyName.Text = TELLERASettings.CompanyName
            ' One text box per column of the data, side by side across the print width.
            Dim tblData As DataTable = Nothing
            If TypeOf DataSource Is DataView Then tblData = CType(DataSource, DataView).Table
            If TypeOf DataSource Is DataTable Then tblData = CType(DataSource, DataTable)
            If tblData Is Nothing OrElse Detail.Controls.Count > 0 Then Exit Sub
            Dim sngWidth As Single = 7.5! / Math.Max(1, tblData.Columns.Count)
            For Each dcColumn As DataColumn In tblData.Columns
                Detail.Controls.Add(New TextBox With {.Name = "txt" & dcColumn.ColumnName, .DataField = dcColumn.ColumnName, .Left = sngWidth * dcColumn.Ordinal, .Width = sngWidth, .Height = 0.1875!})
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            If TELLERAUser IsNot Nothing Then lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    End Sub

End Class
