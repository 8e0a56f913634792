' Prints each master record of a report with two subreports: one for its preferences where
' Unaddressed is zero, one for the rest. Callers must set Preferences before the report runs, and
' may set Term and ReportComment. ReportStart copies that view's table into a second view with the
' same sort, so the two subreports can carry different filters at the same time. FetchData records
' each master row's ID, which Detail_Format then uses to filter both views. When a record has no
' rows for the first subreport, that section is hidden and the second one moves up.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptUnaddressedPreferencesByUnitByInstructor

    Private strReportName As String = "Unmet Preferences"

    ''' <summary>
    ''' The ID field of the current master row, stored by FetchData before Detail_Format filters on
    ''' it.
    ''' </summary>
    Private intParentID As Integer

    Private dvwPreferences As DataView
    ''' <summary>
    ''' Its own view over a copied table, so its RowFilter can differ from dvwPreferences while both
    ''' are bound.
    ''' </summary>
    Private dvwPreferencesCopy As DataView

    Public WriteOnly Property ReportComment() As String

        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set

    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get

    End Property

    Public WriteOnly Property Term() As String

        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set

    End Property

    ''' <summary>
    ''' Must be set before ReportStart, which reads this view's Table and Sort.
    ''' </summary>
    Public WriteOnly Property Preferences() As DataView
        Set(ByVal value As DataView)
            dvwPreferences = value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub rptUnaddressedPreferencesByUnitByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        ' Runs once per master row, ahead of that row's Detail_Format.
        intParentID = CInt(Me.Fields.Item("ID").Value)

    End Sub

    Private Sub rptUnaddressedPreferencesByUnitByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        'sets the report properties

        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            txtStartTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime

            dvwPreferencesCopy = New DataView()
            ' If Preferences was never set, this line throws into the handler, and the copy is
            ' left with no table.
            dvwPreferencesCopy.Table = dvwPreferences.Table.Copy
            dvwPreferencesCopy.Sort = dvwPreferences.Sort

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Dim Subreport As rptUnaddressedPreferences_Detail

        Try

            ' For example, ID 7 gives "ParentID = 7 AND Unaddressed = 0".
            dvwPreferences.RowFilter = "ParentID = " & intParentID & " AND Unaddressed = 0"

            If dvwPreferences.Count = 0 Then
                lblMetPreferences.Visible = False
                subMetPreferences.Visible = False

                ' Moves the second section into the hidden section's place so no empty gap is
                ' printed.
                lblUnmetPreferences.Top = lblMetPreferences.Top
                subUnmetPreferences.Top = subMetPreferences.Top

            Else
                Subreport = New rptUnaddressedPreferences_Detail

                subMetPreferences.Report = Subreport
                subMetPreferences.Report.DataSource = dvwPreferences
                lblMetPreferences.Visible = True
                subMetPreferences.Visible = True

                ' Puts the second section back below the first one when both are shown.
                lblUnmetPreferences.Top = 0.6875!
                subUnmetPreferences.Top = 0.6875!
            End If

            dvwPreferencesCopy.RowFilter = "ParentID = " & intParentID & " AND Unaddressed <> 0"
            ' A new subreport is made on each detail pass and bound to the copy, and it stays
            ' visible even when no rows match.
            Subreport = New rptUnaddressedPreferences_Detail

            subUnmetPreferences.Report = Subreport
            subUnmetPreferences.Report.DataSource = dvwPreferencesCopy
            subUnmetPreferences.Visible = True

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
End Class
