' Prints the room pricing report, with rows grouped by currency. At report start it sets the
' product label and the percent format. The page header and footer fill in the company name, the
' title, the date and the page count. Each currency group header reads that group's symbol and its
' placement, then applies them to every money box in the detail rows that follow. Each detail row
' shows the description only when its room value differs from the previous row's.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals

Public Class rptRoomPricing
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Holds the room value of the last detail row that was formatted; it starts as Nothing, so the
    ''' first row's room normally counts as new.
    ''' </summary>
    Private strRoomDescription As String
    ''' <summary>
    ''' Built once, when the instance is created, from the room title setting at that moment.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Pricing"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ' Variables used to store the currency symbol and placement for the current symbol group
    Private Property CurrencySymbol As String
    Private Property TrailingSymbol As Boolean


#Region " Active Report Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblRoomDescription.Text = Variables.TELLERASettings.RoomTitleSingular & " Description"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-count boxes into one label as the footer prints.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' For rows with rooms A, A, B, the description shows on the first A, is hidden on the
            ' second A, and shows on B. The stored value is not reset when a currency group
            ' changes, so a room that continues into a new group keeps its description hidden.
            If (strRoomDescription <> txtRoom.Value) Then
                strRoomDescription = txtRoom.Value
                txtDescription.Visible = True
            Else
                txtDescription.Visible = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomPricing_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.ReportStart
        Try
            'Set the Application Names
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' A fraction such as 0.125 prints as 12.5000 percent.
            txtDiscountPercent.OutputFormat = "p4"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region

#Region " Group Events "

    Private Sub ghCurrency_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.Format
        Try
            ' These values apply to every detail row under this group until the next group header
            ' replaces them.
            Me.CurrencySymbol = Fields("Symbol").Value
            Me.TrailingSymbol = Fields("TrailingSymbol").Value

            txtPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtMinimumCharge.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtMaxCharge.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtHalfDayPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtFullDayPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtFlatAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
