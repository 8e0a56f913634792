Imports TELLERA.Common.Globals

''' <summary>
''' A list report that shows the columns its rows bring, as the scenario screens' grids do: one
''' heading and one box per column, side by side across the page, ID columns left out. The
''' scenario list, the optimize results and the preferences summary are lists of this kind.
''' </summary>
Public Class rptCampusList

    Private strReportName As String = String.Empty

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' The line under the title (the term or the scenario).
    ''' </summary>
    Protected WriteOnly Property SubTitle() As String
        Set(ByVal Value As String)
            lblSubTitle.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Lays out a heading and a data box for each column of the rows, before the first row is read.
    ''' </summary>
    Private Sub rptCampusList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportName.Text = strReportName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            Dim dvwData As DataView = TryCast(Me.DataSource, DataView)
            If dvwData Is Nothing Then Exit Sub
            Dim lstColumns As New List(Of DataColumn)
            For Each dcl As DataColumn In dvwData.Table.Columns
                If Not dcl.ColumnName.EndsWith("ID", StringComparison.OrdinalIgnoreCase) Then lstColumns.Add(dcl)
            Next
            If lstColumns.Count = 0 Then Exit Sub

            Dim sngWidth As Single = Me.PrintWidth / lstColumns.Count
            For intColumn As Integer = 0 To lstColumns.Count - 1
                Dim dcl As DataColumn = lstColumns(intColumn)
                Dim sngLeft As Single = intColumn * sngWidth
                Me.PageHeader.Controls.Add(New DataDynamics.ActiveReports.Label With {.Name = "lbl" & intColumn, .Text = dcl.ColumnName, .Left = sngLeft, .Top = 1.0!, .Width = sngWidth, .Height = 0.1875!, .Style = "font-weight: bold; font-size: 8pt; "})
                Dim txtColumn As New DataDynamics.ActiveReports.TextBox With {.Name = "txt" & intColumn, .DataField = dcl.ColumnName, .Left = sngLeft, .Top = 0.0!, .Width = sngWidth, .Height = 0.1875!, .Style = "font-size: 8pt; "}
                If dcl.DataType Is GetType(Date) Then txtColumn.OutputFormat = Variables.TELLERAUser.FormatDateTimeShort
                Me.Detail.Controls.Add(txtColumn)
            Next
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

End Class

''' <summary>
''' The scenarios of a term.
''' </summary>
Public Class rptScenarios
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Scenarios"
    End Sub

End Class

''' <summary>
''' A scenario's room assignments in rank order, or with ExceptionsOnly those the optimizer could
''' not place.
''' </summary>
Public Class rptOptimized
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Optimize Results"
    End Sub

    Public WriteOnly Property ExceptionsOnly() As Boolean
        Set(ByVal Value As Boolean)
            ReportName = If(Value, "Optimize Exceptions", "Optimize Results")
        End Set
    End Property

    Public WriteOnly Property Scenario() As String
        Set(ByVal Value As String)
            SubTitle = Value
        End Set
    End Property

End Class

''' <summary>
''' How many preferences of each kind a scenario met and left unmet.
''' </summary>
Public Class rptPreferencesSummary
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Preferences Summary"
    End Sub

    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)
            SubTitle = Value
        End Set
    End Property

End Class
