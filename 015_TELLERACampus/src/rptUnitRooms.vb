' Code-behind for a report that lists rooms by academic unit, filling its labels from global
' settings and handing any error to the shared error handler. The page header and footer are
' filled on each page, and the footer's "Page X of Y" text is built just before it prints. Detail
' rows share the strDomain field, which remembers the last unit description shown so that repeats
' stay hidden.
Option Explicit On
Option Strict On

Partial Public Class rptUnitRooms
    ''' <summary>
    ''' Built once when the report object is created, from the unit's singular title and the room's
    ''' plural title joined by a space.
    ''' </summary>
    Private strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural
    ''' <summary>
    ''' Holds the unit description of the previous detail row, so it carries over between calls to
    ''' Detail_Format.
    ''' </summary>
    Private strDomain As String = ""

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strReportName
            'show titles and strings other than those on the database
            Me.lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built at BeforePrint, after the page-number fields have their values, so two fields
            ' showing 2 and 5 give "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Only a description that differs from the previous row's is shown. Rows must therefore
        ' arrive grouped by unit, or the same unit will print again.
        If Me.txtUnitDescription.Text <> strDomain Then
            strDomain = Me.txtUnitDescription.Text
            Me.txtUnitDescription.Visible = True
            Exit Sub
        End If
        Me.txtUnitDescription.Visible = False
    End Sub

    Private Sub rptUnitRooms_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblUnit.Text = TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
