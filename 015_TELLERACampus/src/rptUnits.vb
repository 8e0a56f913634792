' Lays out a campus academic-unit listing report, filling its labels from shared settings.
' ReportStart sets the column heading and product label, each page header shows the company name
' and report title, and each footer shows a date and "Page x of y". The detail handler suppresses
' repeated unit descriptions, keeping the last one in class state.
#Region " Namespaces "

Imports TELLERA.Common
Imports TELLERA.Common.Globals

#End Region

Public Class rptUnits

#Region " Class Level Variables "

    ''' <summary>
    ''' Built once when the instance is created, from the plural unit title; shared by ReportName
    ''' and the page header.
    ''' </summary>
    Private strReportName As String = "Campus " & Variables.TELLERASettings.AcademicUnitTitlePlural
    ''' <summary>
    ''' Starts empty, so the first non-empty description is shown, while a first empty description
    ''' is hidden.
    ''' </summary>
    Private strDomain As String = String.Empty

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region " Event Handlers "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strReportName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        'Set report footer date
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        'Create "Page x of y" report footer
        Try
            ' Reads the page-number boxes as they stand at print time.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Only consecutive repeats are hidden; descriptions A, A, B, A print as shown, hidden,
        ' shown, shown.
        If Me.txtUnitDescription.Text <> strDomain Then
            strDomain = Me.txtUnitDescription.Text
            Me.txtUnitDescription.Visible = True
        Else
            Me.txtUnitDescription.Visible = False
        End If
    End Sub

    Private Sub rptUnits_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Uses the singular unit title, unlike the plural title in the report name.
            Me.lblUnit.Text = "Campus " & Variables.TELLERASettings.AcademicUnitTitleSingular
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
