' Prints a summary page of the criteria a report was run with. Callers set the dates, times,
' report name, format and up to seven lookup views through write-only properties before the report
' runs. Dates and times go straight into text boxes with the user's formats, while the views are
' only stored. When the detail section formats, each stored view becomes its own details subreport
' with a header, and the subreports are moved up to close gaps left by views that were not
' supplied. The page header, footer and report start events fill in the company name, footer date,
' page count and product label.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptReportCriteria
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Fixed caption returned by ReportName; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Report Criteria"
    ''' <summary>
    ''' Each view stays Nothing unless its property is set, and Detail_Format leaves out the section
    ''' of any view that is still Nothing.
    ''' </summary>
    Private dvwBuildings As DataView
    Private dvwCategories As DataView
    Private dvwStatuses As DataView
    Private dvwRoomTypes As DataView
    Private dvwEventTypes As DataView
    Private dvwGroupTypes As DataView
    Private dvwFloors As DataView

#Region " Public Properties "
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property StartDate() As DateTime
        Set(ByVal Value As DateTime)
            ' OutputFormat comes from TELLERAUser, so the date prints in that user's short date
            ' format.
            txtStartDate.OutputFormat = TELLERAUser.FormatDateShort
            txtStartDate.Value = Value
        End Set
    End Property

    Public WriteOnly Property EndDate() As DateTime
        Set(ByVal Value As DateTime)
            txtEndDate.OutputFormat = TELLERAUser.FormatDateShort
            txtEndDate.Value = Value
        End Set
    End Property

    Public WriteOnly Property Report() As String
        Set(ByVal Value As String)
            txtReport.Value = Value
        End Set
    End Property

    Public WriteOnly Property Format() As String
        Set(ByVal Value As String)
            txtFormat.Value = Value
        End Set
    End Property

    Public WriteOnly Property StartTime() As DateTime
        Set(ByVal Value As DateTime)
            ' Times use TELLERAUser.FormatTime instead of the date format used by StartDate and
            ' EndDate.
            txtStartTime.OutputFormat = TELLERAUser.FormatTime
            txtStartTime.Value = Value
        End Set
    End Property

    Public WriteOnly Property EndTime() As DateTime
        Set(ByVal Value As DateTime)
            txtEndTime.OutputFormat = TELLERAUser.FormatTime
            txtEndTime.Value = Value
        End Set
    End Property

    Public WriteOnly Property Buildings() As DataView
        Set(ByVal Value As DataView)
            ' Only the reference is kept here, and Detail_Format reads it later. The view
            ' therefore has to be assigned before the report runs.
            dvwBuildings = Value
        End Set
    End Property

    Public WriteOnly Property Categories() As DataView
        Set(ByVal Value As DataView)
            dvwCategories = Value
        End Set
    End Property

    Public WriteOnly Property Statuses() As DataView
        Set(ByVal Value As DataView)
            dvwStatuses = Value
        End Set
    End Property

    Public WriteOnly Property RoomTypes() As DataView
        Set(ByVal Value As DataView)
            dvwRoomTypes = Value
        End Set
    End Property

    Public WriteOnly Property EventTypes() As DataView
        Set(ByVal Value As DataView)
            dvwEventTypes = Value
        End Set
    End Property

    Public WriteOnly Property GroupTypes() As DataView
        Set(ByVal Value As DataView)
            dvwGroupTypes = Value
        End Set
    End Property

    Public WriteOnly Property Floors() As DataView
        Set(ByVal Value As DataView)
            dvwFloors = Value
        End Set
    End Property

#End Region

#Region " Private Functions "
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            ' The company name is read from TELLERASettings each time the page header formats.
            lblCompanyName.Text = CType(TELLERASettings.CompanyName, String)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the "Page X of Y" label from the current text of the two page-number text
            ' boxes.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds one criteria section for each supplied view and stacks them in a fixed order:
    ''' buildings, categories, statuses, room types, event types, group types, floors. A view
    ''' left as Nothing gets no subreport, and the next present section takes over its slot.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            Dim rptDetails As rptReportCriteriaDetails

            If Not dvwBuildings Is Nothing Then
                ' Each present section gets a new details report, since each one carries its own
                ' header text and data source.
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = TELLERASettings.BuildingTitlePlural
                rptDetails.DataSource = dvwBuildings
                subBuildings.Report = rptDetails
            End If

            If Not dvwCategories Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = "Categories"
                rptDetails.DataSource = dvwCategories
                subCategories.Report = rptDetails
                ' With buildings absent, categories moves up into the buildings slot. With
                ' buildings present, it keeps its designed position.
                If dvwBuildings Is Nothing Then
                    subCategories.Top = subBuildings.Top
                End If
            Else
                ' Even when it has no report, the categories control is moved to sit 0.01 below
                ' buildings, so the statuses step can use subCategories.Top as the next free slot.
                subCategories.Top = subBuildings.Top + subBuildings.Height + 0.01
            End If

            If Not dvwStatuses Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = "Statuses"
                rptDetails.DataSource = dvwStatuses
                subStatuses.Report = rptDetails
                ' Example: buildings at Top 0 with Height 0.5 and no categories puts
                ' subCategories.Top at 0.51, so statuses lands at 0.51, right under buildings.
                If dvwCategories Is Nothing Then
                    subStatuses.Top = subCategories.Top
                Else
                    ' When both are present, statuses stacks below categories with the same 0.01
                    ' gap.
                    subStatuses.Top = subCategories.Top + subCategories.Height + 0.01
                End If
            Else
                subStatuses.Top = subCategories.Top + subCategories.Height + 0.01
            End If

            If Not dvwRoomTypes Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = TELLERASettings.RoomTitleSingular & " Types"
                rptDetails.DataSource = dvwRoomTypes
                subRoomTypes.Report = rptDetails
                If dvwStatuses Is Nothing Then
                    subRoomTypes.Top = subStatuses.Top
                Else
                    ' Room types, event types, group types and floors repeat the statuses pattern,
                    ' each reading only the control just above it.
                    subRoomTypes.Top = subStatuses.Top + subStatuses.Height + 0.01
                End If
            Else
                ' An absent section's control is placed just below the previous control, marking
                ' the next free slot for the section that follows.
                subRoomTypes.Top = subStatuses.Top + subStatuses.Height + 0.01
            End If

            If Not dvwEventTypes Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = "Event Types"
                rptDetails.DataSource = dvwEventTypes
                subEventTypes.Report = rptDetails
                If dvwRoomTypes Is Nothing Then
                    subEventTypes.Top = subRoomTypes.Top
                Else
                    subEventTypes.Top = subRoomTypes.Top + subRoomTypes.Height + 0.01
                End If
            Else
                subEventTypes.Top = subRoomTypes.Top + subRoomTypes.Height + 0.01
            End If

            If Not dvwGroupTypes Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = TELLERASettings.GroupTitleSingular & " Types"
                rptDetails.DataSource = dvwGroupTypes
                subGroupTypes.Report = rptDetails
                If dvwEventTypes Is Nothing Then
                    subGroupTypes.Top = subEventTypes.Top
                Else
                    subGroupTypes.Top = subEventTypes.Top + subEventTypes.Height + 0.01
                End If
            Else
                subGroupTypes.Top = subEventTypes.Top + subEventTypes.Height + 0.01
            End If

            ' Floors is the last section, so when it is absent nothing below needs moving.
            If Not dvwFloors Is Nothing Then
                rptDetails = New rptReportCriteriaDetails
                rptDetails.HeaderText = "Floors"
                rptDetails.DataSource = dvwFloors
                subFloors.Report = rptDetails
                If dvwGroupTypes Is Nothing Then
                    subFloors.Top = subGroupTypes.Top
                Else
                    subFloors.Top = subGroupTypes.Top + subGroupTypes.Height + 0.01
                End If
            End If

        Catch ex As Exception
            ' An exception here stops the remaining sections from being attached or positioned,
            ' and it is passed to Functions.ErrorHandler.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptReportCriteria_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            ' The product label is set once at report start, not on each page.
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
