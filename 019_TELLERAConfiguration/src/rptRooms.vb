' Prints a list of rooms, with captions and titles taken from the application settings. For each
' record, FetchData saves the ID and room type in fields. Detail_Format then reads them to decide
' whether to show a subreport of combo components, filtered from the shared DataView passed in
' through ComboComponents. That view is needed before the report reaches any combo room. Each
' handler sends exceptions to the shared error handler instead of raising them.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptRooms

#Region "Declarations"

    Private strRoomDescription As String
    ''' <summary>
    ''' The title uses the plural room term from settings, and ReportName exposes it to callers.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitlePlural
    Private dvwComboComponents As DataView
    ''' <summary>
    ''' intID and intType hold the current record's values. FetchData writes them and Detail_Format
    ''' reads them, so they reflect whichever record was fetched last.
    ''' </summary>
    Private intID As Integer
    Private intType As Constants.RoomClassification

#End Region

#Region "Properties"

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property ComboComponents As DataView
        Set(ByVal Value As DataView)
            dvwComboComponents = Value
        End Set
    End Property

#End Region

#Region "Event Handlers"

    Private Sub PageHeader_Format(sender As System.Object, e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName

            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            lblRoomDescription.Text = Variables.TELLERASettings.RoomTitleSingular & " Description"


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As System.Object, e As System.EventArgs) Handles Detail.Format

        Try

            If intType = Constants.RoomClassification.RoomCombo Then  'Combo Room

                'Filter Combo Component subreport
                dvwComboComponents.RowFilter = "ID = " & intID

                Dim rptComboComponents As New rptRoomComboComponents
                rptComboComponents.DataSource = dvwComboComponents
                subComboComponents.Report = rptComboComponents
                subComboComponents.Visible = True

            Else

                ' Visible is a property of the same control, so an earlier combo room's True
                ' setting would carry over if it were not reset here.
                subComboComponents.Visible = False

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptRooms_FetchData(sender As System.Object, eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            intID = CType(Me.Fields("ID").Value, Integer)
            ' The stored RoomType number is cast straight into the RoomClassification enum.
            intType = CType(Me.Fields("RoomType").Value, Constants.RoomClassification)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRooms_ReportStart(sender As System.Object, e As System.EventArgs) Handles Me.ReportStart
        Try

            lblSize.Text = Variables.TELLERASettings.RoomSizeTitle
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
