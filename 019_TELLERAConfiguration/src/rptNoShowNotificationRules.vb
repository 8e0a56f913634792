' Prints the no-show notification rules, one detail row per rule, under a header with the company
' name and a footer with the date and page count. Before the run, the caller hands in up to four
' DataViews (rooms, statuses, event types, group types) through write-only properties. For each
' rule, Detail_Format filters every supplied view by the row's ID field and attaches a
' rptNotificationRuleDetails subreport when rows match. The subreports are stacked top to bottom,
' 0.01 apart. ReportStart sets the title, column labels and date/time formats before any row is
' formatted.
#Region " Imports "
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
#End Region

Public Class rptNoShowNotificationRules
	Private strReportName As String = "No Show Notification Rules"
	''' <summary>
	''' These views are shared by all detail rows; Detail_Format replaces their RowFilter on every
	''' row, so after the run each holds the filter of the last rule printed.
	''' </summary>
	Private dvwRooms As DataView
	Private dvwStatuses As DataView
	Private dvwEventTypes As DataView
	Private dvwGroupTypes As DataView


	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property

    ''' <summary>
    ''' Set before the report runs, because Detail_Format reads it for every row; left as Nothing,
    ''' the rooms subreport is never filled or cleared.
    ''' </summary>
    Public WriteOnly Property Rooms() As DataView
        Set(value As DataView)
            dvwRooms = value
        End Set
    End Property

		Public WriteOnly Property Statuses() As DataView
        Set(value As DataView)
            dvwStatuses = value
        End Set
    End Property

			Public WriteOnly Property EventTypes() As DataView
        Set(value As DataView)
            dvwEventTypes = value
        End Set
    End Property

			Public WriteOnly Property GroupTypes() As DataView
        Set(value As DataView)
            dvwGroupTypes = value
        End Set
    End Property


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            'Set Company Name
            Me.lblCompanyName.Text = TELLERASettings.CompanyName

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            Me.lblPages.Text = "Page " & txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try

            ' Adds the abbreviation in brackets after the last execution, so "10:00" with
            ' abbreviation "X" shows as "10:00 (X)"; with an empty abbreviation the text is left
            ' alone.
            If Me.txtAbbreviation.Text <> String.Empty Then
                Me.txtLastExecution.Text = Me.txtLastExecution.Text & " (" & Me.txtAbbreviation.Text & ")"
            End If

            Dim rpt As rptNotificationRuleDetails

            'Rooms
            If dvwRooms IsNot Nothing Then
                ' The filter is rebuilt from the current row's ID, so rule 7 gives
                ' "GroupNotificationRuleID = 7" and the view shows only that rule's rows.
                dvwRooms.RowFilter = "GroupNotificationRuleID = " & Me.Fields("ID").Value

                If dvwRooms.Count > 0 Then

                    rpt = New rptNotificationRuleDetails
                    rpt.HeaderText = TELLERASettings.RoomTitlePlural
                    rpt.SmallFont = True
                    rpt.ShowBuildingHeader = True

                    rpt.DataSource = dvwRooms
                    Me.subRooms.Report = rpt

                Else
                    ' Clearing the subreport keeps the previous rule's rooms from showing on a
                    ' rule that has none.
                    Me.subRooms.Report = Nothing
                End If

            End If


			'Statuses
            If dvwStatuses IsNot Nothing Then
                dvwStatuses.RowFilter = "GroupNotificationRuleID = " & Me.Fields("ID").Value

                If dvwStatuses.Count > 0 Then

                    rpt = New rptNotificationRuleDetails
                    rpt.HeaderText = "Statuses"
                    rpt.SmallFont = True

                    rpt.DataSource = dvwStatuses
                    Me.subStatuses.Report = rpt
					' With no rooms view, statuses take the rooms position; otherwise they start
					' 0.01 below the bottom of the rooms subreport.
					If dvwRooms Is Nothing Then
						Me.subStatuses.Top = Me.subRooms.Top
					Else
						Me.subStatuses.Top = Me.subRooms.Top + Me.subRooms.Height + 0.01

					End If

                Else
                    Me.subStatuses.Report = Nothing
                End If
			else
			' Even without a statuses view, the subreport is moved below rooms, so event types,
			' which then copy its Top, land directly under the rooms section.
			Me.subStatuses.Top = Me.subRooms.Top + Me.subRooms.Height + 0.01
            End If

            'EventTypes
            If dvwEventTypes IsNot Nothing Then
                dvwEventTypes.RowFilter = "GroupNotificationRuleID = " & Me.Fields("ID").Value

                If dvwEventTypes.Count > 0 Then

                    rpt = New rptNotificationRuleDetails
                    rpt.HeaderText = "Event Types"
                    rpt.SmallFont = True

                    rpt.DataSource = dvwEventTypes
                    Me.subEventTypes.Report = rpt
					' Same stacking rule as statuses: take the statuses position when that view is
					' missing, else sit 0.01 below it.
					If dvwStatuses Is Nothing Then
						Me.subEventTypes.Top = Me.subStatuses.Top

					Else
						Me.subEventTypes.Top = Me.subStatuses.Top + Me.subStatuses.Height + 0.01

					End If

                Else
                    Me.subEventTypes.Report = Nothing
                End If

			else
			' Keeps the chain going when no event types view is supplied, so group types still
			' have a correct position to copy.
			Me.subEventTypes.Top = Me.subStatuses.Top + Me.subStatuses.Height + 0.01
			End If


			'GroupTypes
            If dvwGroupTypes IsNot Nothing Then
                dvwGroupTypes.RowFilter = "GroupNotificationRuleID = " & Me.Fields("ID").Value

                If dvwGroupTypes.Count > 0 Then

                    rpt = New rptNotificationRuleDetails
                    ' The header follows the configured group title, so a title of "Team" yields
                    ' "Team Types".
                    rpt.HeaderText = TELLERASettings.GroupTitleSingular & " Types"
                    rpt.SmallFont = True

                    rpt.DataSource = dvwGroupTypes
                    Me.subGroupTypes.Report = rpt
					If dvwEventTypes Is Nothing Then
						Me.subGroupTypes.Top = Me.subEventTypes.Top

					Else
						Me.subGroupTypes.Top = Me.subEventTypes.Top + Me.subEventTypes.Height + 0.01

					End If

                Else
                    Me.subGroupTypes.Report = Nothing
                End If
			else
			Me.subGroupTypes.Top = Me.subEventTypes.Top + Me.subEventTypes.Height + 0.01

			End If
		Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptNoShowNotificationRules_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try

            Me.lblReportTitle.Text = strReportName
			' vbCrLf breaks each column label onto two lines, "Email" above the configured title.
			Me.lblEmailGroup.Text = "Email" & vbCrLf & TELLERASettings.GroupTitleSingular
            Me.lblEmailFirstContact.Text = "Email" & vbCrLf & TELLERASettings.FirstContactTitle
            Me.lblEmailSecondContact.Text = "Email" & vbCrLf & TELLERASettings.SecondContactTitle

			' Set once at report start so every detail row shows times in the current user's
			' chosen format.
			Me.txtNoShowChangeStatus.OutputFormat = TELLERAUser.FormatTime
			Me.txtLastExecution.OutputFormat = TELLERAUser.FormatDateTimeShort

            Me.lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
