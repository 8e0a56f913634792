' Builds a printable list of group notification rules, with small subreports under each rule for
' its rooms, statuses, event types and group types. The caller assigns the four write-only
' DataView properties before the report runs. ReportStart sets the title, column captions and time
' formats. For each rule row, Detail_Format filters every supplied view by that row's ID, attaches
' a rptNotificationRuleDetails subreport when rows match, and stacks the subreports one below
' another. Each event handler catches its own exceptions and passes them to the shared
' ErrorHandler.
Imports TELLERA.Common.Globals

Public Class rptGroupNotificationRules

#Region "Class Level Variables"

    ''' <summary>
    ''' Built once when the instance is created, from the configured singular group title; a title
    ''' of "Team" gives "Team Notification Rules".
    ''' </summary>
    Private strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Notification Rules"
    ''' <summary>
    ''' One view per subreport, shared across all detail rows; its RowFilter is overwritten for each
    ''' rule. If a view is left Nothing, its subreport is never filled.
    ''' </summary>
    Private dvwRooms As DataView
    Private dvwStatuses As DataView
    Private dvwEventTypes As DataView
    Private dvwGroupTypes As DataView

#End Region

#Region "Properties"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Must be set before the report runs, because Detail_Format reads the backing field for every
    ''' detail row.
    ''' </summary>
    Public WriteOnly Property Rooms() As DataView
        Set(ByVal value As DataView)
            dvwRooms = value
        End Set
    End Property

    Public WriteOnly Property Statuses() As DataView
        Set(ByVal value As DataView)
            dvwStatuses = value
        End Set
    End Property

    Public WriteOnly Property EventTypes() As DataView
        Set(ByVal value As DataView)
            dvwEventTypes = value
        End Set
    End Property

    Public WriteOnly Property GroupTypes() As DataView
        Set(ByVal value As DataView)
            dvwGroupTypes = value
        End Set
    End Property

#End Region

#Region "Page Functions"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number text boxes into one label, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' Adds the abbreviation in parentheses after the last execution value; an abbreviation
            ' "X" turns "value" into "value (X)". With an empty abbreviation the text is left
            ' unchanged.
            If Not txtAbbreviation.Text = String.Empty Then
                txtLastExecution.Text &= " (" & txtAbbreviation.Text & ")"
            End If
            Dim rptDetail As rptNotificationRuleDetails

            If Not dvwRooms Is Nothing Then
                ' The ID is concatenated straight into the filter expression, so ID 12 gives
                ' "GroupNotificationRuleID = 12". Count then holds only this rule's rooms.
                dvwRooms.RowFilter = "GroupNotificationRuleID = " & Me.Fields.Item("ID").Value
                If dvwRooms.Count > 0 Then
                    rptDetail = New rptNotificationRuleDetails
                    rptDetail.HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural
                    rptDetail.SmallFont = True
                    ' Only the rooms subreport asks for the building header.
                    rptDetail.ShowBuildingHeader = True
                    rptDetail.DataSource = dvwRooms
                    Me.subRooms.Report = rptDetail
                Else
                    ' Clearing the subreport stops a previous rule's rooms from appearing under a
                    ' rule that has none.
                    Me.subRooms.Report = Nothing
                End If
            End If

            If Not dvwStatuses Is Nothing Then
                dvwStatuses.RowFilter = "GroupNotificationRuleID = " & Me.Fields.Item("ID").Value
                If dvwStatuses.Count > 0 Then
                    rptDetail = New rptNotificationRuleDetails
                    rptDetail.HeaderText = "Statuses"
                    rptDetail.SmallFont = True
                    rptDetail.DataSource = dvwStatuses
                    Me.subStatuses.Report = rptDetail
                    ' Subreports are stacked with a 0.01 gap. With subRooms at Top 0.2 and Height
                    ' 0.5, statuses start at 0.71. If there is no rooms view, statuses take the
                    ' rooms position instead.
                    If dvwRooms Is Nothing Then
                        Me.subStatuses.Top = Me.subRooms.Top
                    Else
                        Me.subStatuses.Top = Me.subRooms.Top + Me.subRooms.Height + 0.01
                    End If
                Else
                    Me.subStatuses.Report = Nothing
                End If
            Else
                ' Even without a statuses view, subStatuses is moved below rooms, so the event
                ' types placement that chains from subStatuses still lands below the rooms block.
                Me.subStatuses.Top = Me.subRooms.Top + Me.subRooms.Height + 0.01
            End If

            If Not dvwEventTypes Is Nothing Then
                dvwEventTypes.RowFilter = "GroupNotificationRuleID = " & Me.Fields.Item("ID").Value
                If dvwEventTypes.Count > 0 Then
                    rptDetail = New rptNotificationRuleDetails
                    rptDetail.HeaderText = "Event Types"
                    rptDetail.SmallFont = True
                    rptDetail.DataSource = dvwEventTypes
                    Me.subEventTypes.Report = rptDetail
                    ' Uses the same chaining rule one level down: event types take the statuses
                    ' slot when that view is Nothing, otherwise they sit below it.
                    If dvwStatuses Is Nothing Then
                        Me.subEventTypes.Top = Me.subStatuses.Top
                    Else
                        Me.subEventTypes.Top = Me.subStatuses.Top + Me.subStatuses.Height + 0.01
                    End If
                Else
                    Me.subEventTypes.Report = Nothing
                End If
            Else
                Me.subEventTypes.Top = Me.subStatuses.Top + Me.subStatuses.Height + 0.01
            End If

            If Not dvwGroupTypes Is Nothing Then
                dvwGroupTypes.RowFilter = "GroupNotificationRuleID = " & Me.Fields.Item("ID").Value
                If dvwGroupTypes.Count > 0 Then
                    rptDetail = New rptNotificationRuleDetails
                    rptDetail.HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Types"
                    rptDetail.SmallFont = True
                    rptDetail.DataSource = dvwGroupTypes
                    Me.subGroupTypes.Report = rptDetail
                    ' This is the last link in the chain, positioned from subEventTypes, which was
                    ' placed in the block above.
                    If dvwEventTypes Is Nothing Then
                        Me.subGroupTypes.Top = Me.subEventTypes.Top
                    Else
                        Me.subGroupTypes.Top = Me.subEventTypes.Top + Me.subEventTypes.Height + 0.01
                    End If
                Else
                    Me.subGroupTypes.Report = Nothing
                End If
            Else
                Me.subGroupTypes.Top = Me.subEventTypes.Top + Me.subEventTypes.Height + 0.01
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any rows are formatted, so the captions and output formats are in place for
    ''' every section.
    ''' </summary>
    Private Sub rptGroupNotificationRules_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            lblReportTitle.Text = strReportName
            ' vbNewLine splits each email caption onto two lines: "Email" and then the configured
            ' title.
            lblEmailGroup.Text = "Email" & vbNewLine & TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            lblEmailFirstContact.Text = "Email" & vbNewLine & TELLERA.Common.Globals.Variables.TELLERASettings.FirstContactTitle
            lblEmailSecondContact.Text = "Email" & vbNewLine & TELLERA.Common.Globals.Variables.TELLERASettings.SecondContactTitle
            ' Time and date formats come from the current user's settings rather than fixed
            ' patterns.
            txtExecutionTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtLastExecution.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
