Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The configuration list report the browse forms print where no report of its own is laid out:
''' company name and title over the column labels, one detail row of text boxes bound to the data's
''' columns, and the footer every configuration report carries (product, date, "Page X of Y").
''' A report named for a category or resource titles itself from the Category or Resource given.
''' A report that adds no columns of its own shows every column of its data but the ID columns.
''' </summary>
Public Class ListReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private strReportName As String
    Private sngLeft As Single = 0.0625!
    Private blnColumnsAdded As Boolean

    Protected WithEvents PageHeader As New DataDynamics.ActiveReports.PageHeader
    Protected WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Protected WithEvents PageFooter As New DataDynamics.ActiveReports.PageFooter
    Protected lblCompanyName As New DataDynamics.ActiveReports.Label
    Protected lblReportTitle As New DataDynamics.ActiveReports.Label
    Protected lblTELLERA As New DataDynamics.ActiveReports.Label
    Protected lblReportFooterDate As New DataDynamics.ActiveReports.Label
    Protected lblPages As New DataDynamics.ActiveReports.Label
    Protected txtPageNumber As New DataDynamics.ActiveReports.TextBox
    Protected txtNumberOfPages As New DataDynamics.ActiveReports.TextBox

    Public Sub New(ByVal strName As String)
        strReportName = strName

        lblCompanyName.Location = New PointF(0.0625!, 0.0625!)
        lblCompanyName.Size = New SizeF(4.75!, 0.25!)
        lblReportTitle.Location = New PointF(0.0625!, 0.3125!)
        lblReportTitle.Size = New SizeF(7.375!, 0.25!)
        lblReportTitle.Text = strName
        PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {lblCompanyName, lblReportTitle})
        PageHeader.Height = 0.875!
        Detail.Height = 0.1979167!

        lblTELLERA.Location = New PointF(4.8125!, 0.1875!)
        lblTELLERA.Size = New SizeF(2.625!, 0.1875!)
        lblReportFooterDate.Location = New PointF(0.0625!, 0.1875!)
        lblReportFooterDate.Size = New SizeF(2.375!, 0.1875!)
        lblPages.Location = New PointF(2.5!, 0.1875!)
        lblPages.Size = New SizeF(2.375!, 0.1875!)
        txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        txtPageNumber.Visible = False
        txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        txtNumberOfPages.Visible = False
        PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {lblTELLERA, lblReportFooterDate, lblPages, txtPageNumber, txtNumberOfPages})
        PageFooter.Height = 0.4375!

        Me.PrintWidth = 7.5!
        Me.Sections.Add(PageHeader)
        Me.Sections.Add(Detail)
        Me.Sections.Add(PageFooter)
    End Sub

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>The title reads "(category) (report name)", as the category reports print.</summary>
    Public WriteOnly Property Category() As String
        Set(ByVal Value As String)
            strReportName = Value & " " & lblReportTitle.Text
            lblReportTitle.Text = strReportName
        End Set
    End Property

    Public WriteOnly Property Resource() As String
        Set(ByVal Value As String)
            strReportName = Value & " " & lblReportTitle.Text
            lblReportTitle.Text = strReportName
        End Set
    End Property

    ''' <summary>
    ''' Adds a column: its label in the page header and a text box bound to strDataField in the
    ''' detail, strWidth inches wide, to the right of the columns added before.
    ''' </summary>
    Protected Function AddColumn(ByVal strLabel As String, ByVal strDataField As String, ByVal sngWidth As Single) As DataDynamics.ActiveReports.TextBox
        Dim lbl As New DataDynamics.ActiveReports.Label
        lbl.Name = "lbl" & strDataField
        lbl.Text = strLabel
        lbl.Location = New PointF(sngLeft, 0.625!)
        lbl.Size = New SizeF(sngWidth, 0.1875!)
        PageHeader.Controls.Add(lbl)

        Dim txt As New DataDynamics.ActiveReports.TextBox
        txt.Name = "txt" & strDataField
        txt.DataField = strDataField
        txt.Location = New PointF(sngLeft, 0.0!)
        txt.Size = New SizeF(sngWidth, 0.1875!)
        Detail.Controls.Add(txt)

        sngLeft += sngWidth + 0.0625!
        blnColumnsAdded = True
        Return txt
    End Function

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ListReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            If Not blnColumnsAdded Then
                Dim dtbData As DataTable = Nothing
                If TypeOf Me.DataSource Is DataView Then
                    dtbData = CType(Me.DataSource, DataView).Table
                ElseIf TypeOf Me.DataSource Is DataTable Then
                    dtbData = CType(Me.DataSource, DataTable)
                ElseIf TypeOf Me.DataSource Is DataSet AndAlso CType(Me.DataSource, DataSet).Tables.Count > 0 Then
                    dtbData = CType(Me.DataSource, DataSet).Tables(0)
                End If
                If dtbData IsNot Nothing Then
                    Dim lstColumns As New List(Of DataColumn)
                    For Each col As DataColumn In dtbData.Columns
                        If Not col.ColumnName.EndsWith("ID", StringComparison.OrdinalIgnoreCase) Then lstColumns.Add(col)
                    Next
                    For Each col As DataColumn In lstColumns
                        AddColumn(col.ColumnName, col.ColumnName, Math.Max(0.5!, 7.375! / lstColumns.Count - 0.0625!))
                    Next
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
