Imports DataDynamics.ActiveReports

''' <summary>
''' A report that prints its rows as a plain list: the company name, title and comment at the top
''' of each page, one heading and one box per column side by side, and the product, footer date and
''' "Page X of Y" at the foot of each page. Each column is given by its caption, field and width in
''' inches (or added with AddColumn); a report given none shows every column of its data but the
''' ID columns. Group headers are named as the report setups name them ("SectionName=DataField")
''' and break on their field. The list reports of the modules are reports of this kind.
''' </summary>
Public Class ColumnListReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected WithEvents PageHeader As New PageHeader With {.Name = "PageHeader", .Height = 0.95!}
    Protected WithEvents Detail As New Detail With {.Name = "Detail", .Height = 0.2!}
    Private WithEvents PageFooter As New PageFooter With {.Name = "PageFooter", .Height = 0.4375!}
    Private lblCompanyName As New Label With {.Name = "lblCompanyName", .Location = New PointF(0.0!, 0.0!), .Size = New SizeF(5.0!, 0.2!), .Font = New Font("Arial", 10.0!, FontStyle.Bold)}
    Private lblTitle As New Label With {.Name = "lblTitle", .Location = New PointF(0.0!, 0.25!), .Size = New SizeF(7.5!, 0.25!), .Font = New Font("Arial", 12.0!, FontStyle.Bold)}
    Private txtReportComment As New TextBox With {.Name = "txtReportComment", .Location = New PointF(0.0!, 0.5!), .Size = New SizeF(7.5!, 0.2!)}
    Private lblTELLERA As New Label With {.Name = "lblTELLERA", .Location = New PointF(5.0!, 0.1875!), .Size = New SizeF(2.5!, 0.1875!)}
    Private lblReportFooterDate As New Label With {.Name = "lblReportFooterDate", .Location = New PointF(0.0!, 0.1875!), .Size = New SizeF(2.5!, 0.1875!)}
    Private lblPages As New Label With {.Name = "lblPages", .Location = New PointF(2.5!, 0.1875!), .Size = New SizeF(2.5!, 0.1875!)}
    Private txtPageNumber As New TextBox With {.Name = "txtPageNumber", .Visible = False, .SummaryType = SummaryType.PageCount, .SummaryRunning = SummaryRunning.All}
    Private txtNumberOfPages As New TextBox With {.Name = "txtNumberOfPages", .Visible = False, .SummaryType = SummaryType.PageCount}
    Private sngLeft As Single

    ''' <param name="columns">Column caption, field and width in inches, one row per column.</param>
    Protected Sub New(ByVal strTitle As String, ByVal columns As Object(,), ByVal blnLandscape As Boolean)
        Me.New(strTitle)
        For i As Integer = 0 To columns.GetUpperBound(0)
            AddColumn(CStr(columns(i, 0)), CStr(columns(i, 1)), CSng(columns(i, 2)))
        Next
        If blnLandscape Then Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        If blnLandscape Then Me.PrintWidth = 10.0!
    End Sub

    Protected Sub New()
        Me.New(String.Empty)
    End Sub

    ''' <param name="strGroups">Each group as "SectionName=DataField", outermost first.</param>
    Protected Sub New(ByVal strTitle As String, ByVal ParamArray strGroups() As String)
        MyBase.New()
        lblTitle.Text = strTitle
        PageHeader.Controls.AddRange(New ARControl() {lblCompanyName, lblTitle, txtReportComment})
        PageFooter.Controls.AddRange(New ARControl() {lblTELLERA, lblReportFooterDate, lblPages, txtPageNumber, txtNumberOfPages})
        Me.PrintWidth = 7.5!
        Sections.Add(PageHeader)
        For Each strGroup As String In strGroups
            Sections.Add(New GroupHeader With {.Name = strGroup.Split("="c)(0), .DataField = strGroup.Split("="c)(1)})
        Next
        Sections.Add(Detail)
        For intGroup As Integer = strGroups.Length - 1 To 0 Step -1
            Sections.Add(New GroupFooter With {.Name = "gf" & strGroups(intGroup).Split("="c)(0)})
        Next
        Sections.Add(PageFooter)
    End Sub

    Public Property ReportName() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal Value As String)
            lblTitle.Text = Value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Text = Value
        End Set
    End Property

    ''' <summary>The title reads "(category) (report name)", as the category reports print.</summary>
    Public WriteOnly Property Category() As String
        Set(ByVal Value As String)
            lblTitle.Text = Value & " " & lblTitle.Text
        End Set
    End Property

    Public WriteOnly Property Resource() As String
        Set(ByVal Value As String)
            lblTitle.Text = Value & " " & lblTitle.Text
        End Set
    End Property

    ''' <summary>
    ''' Adds a column: its caption in the page header and a box bound to strDataField in the detail,
    ''' sngWidth inches wide, to the right of the columns added before.
    ''' </summary>
    Protected Function AddColumn(ByVal strCaption As String, ByVal strDataField As String, ByVal sngWidth As Single) As TextBox
        PageHeader.Controls.Add(New Label With {.Name = "lbl" & strDataField, .Text = strCaption, .Font = New Font("Arial", 8.0!, FontStyle.Bold), .Location = New PointF(sngLeft, 0.75!), .Size = New SizeF(sngWidth, 0.2!)})
        Dim txt As New TextBox With {.Name = "txt" & strDataField, .DataField = strDataField, .Font = New Font("Arial", 8.0!), .Location = New PointF(sngLeft, 0.0!), .Size = New SizeF(sngWidth, 0.2!)}
        Detail.Controls.Add(txt)
        sngLeft += sngWidth
        Return txt
    End Function

    Private Sub ColumnListReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' A report given no columns shows those of its data, sharing the print width.
            Dim tblData As DataTable = Nothing
            If TypeOf DataSource Is DataView Then tblData = CType(DataSource, DataView).Table
            If TypeOf DataSource Is DataTable Then tblData = CType(DataSource, DataTable)
            If tblData Is Nothing OrElse sngLeft > 0 Then Exit Sub
            Dim lstColumns As List(Of DataColumn) = tblData.Columns.Cast(Of DataColumn).Where(Function(col) Not col.ColumnName.EndsWith("ID", StringComparison.OrdinalIgnoreCase)).ToList()
            For Each col As DataColumn In lstColumns
                Dim txt As TextBox = AddColumn(col.ColumnName, col.ColumnName, Me.PrintWidth / lstColumns.Count)
                If col.DataType Is GetType(Date) Then txt.OutputFormat = TELLERAUser.FormatDateShort
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    End Sub
End Class
