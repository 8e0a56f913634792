' Lets the user choose a kind of item (the parent type), sometimes narrow it with a second filter
' list, and view those items in a grid. On load, the parent-type list is filled and the user's
' last choice is restored. Choosing a parent type runs SetFilter, which sets up the filter panel,
' the visible columns and the date format, then calls FillList. Changing the filter or the
' show-old box calls only FillList. Every Select Case here branches on
' cboParentType.SelectedValue, and on closing that value is written back to the user object so the
' next load restores it.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmDataTranslation

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    'Form Events
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
#Region "Form Events"

    ''' <summary>
    ''' This runs however the form closes, including through btnClose. The selected parent type is
    ''' therefore always written back before the form goes away.
    ''' </summary>
    Private Sub frmDataTranslation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveTranslations()
    End Sub
    ''' <summary>
    ''' FillForm does not call SetFilter or FillList itself. The grid is filled only through the
    ''' cboParentType handlers below.
    ''' </summary>
    Private Sub frmDataTranslation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

#End Region

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    'Object Events
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
#Region "Tool Strip Events"
    'Handles
    Private Sub cboParentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboParentType.SelectionChangeCommitted, cboParentType.SelectedValueValidated
        ' Both events lead to SetFilter, which resets the filter panel and the grid layout for the
        ' new type. It then calls FillList.
        SetFilter()
    End Sub
    Private Sub cboFilter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboFilter.SelectionChangeCommitted, cboFilter.SelectedValueValidated
        ' Only the rows are reloaded here. The column count, date column and filter label set by
        ' SetFilter for the current parent type stay as they are.
        FillList()
    End Sub
    Private Sub chkShowOld_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles chkShowOld.CheckedChanged
        ' The check box affects only the Holiday rows, through the RowFilter in ItemData.
        ' Reloading the list is enough to apply it.
        FillList()
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close raises FormClosing, so SaveTranslations runs on this path too.
        Me.Close()
    End Sub
#End Region

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    'Form Subroutines
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
#Region "Form Subroutines"
    Private Sub FillForm()
        Try
            'Fill the form
            cboParentType.DataSource = LocalList.DataTranslationParentTypes()
            ' With no stored choice, the list is dropped open so the user picks a type. With no
            ' selection, nothing else is filled.
            If Variables.TELLERAUser.CurrentDataTranslationParentType = TranslationParentType.None Then
                cboParentType.DroppedDown = True
            Else
                cboParentType.SelectNothingFlag = False
                cboParentType.SelectedValue = Variables.TELLERAUser.CurrentDataTranslationParentType
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    'List Fill Subroutines
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
#Region "List Fill Subroutines"
    ''' <summary>
    ''' The grid shows one column unless a case below raises the count. Room and UDFDefinition show
    ''' 2 columns, and Holiday shows 3.
    ''' </summary>
    Private Sub SetFilter()
        Dim columns As Integer = 1
        Try
            'The cboParentType combo box should not have a NONE value selected.
            If cboParentType.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboParentType.SelectedIndex = 0
            End If

            ' The filter panel, the show-old box and the grid are reset before each type is set
            ' up. Only the cases below turn these back on, so a type that is not listed gets a
            ' plain one-column grid with no filter.
            pnlFilter.Visible = False
            chkShowOld.Visible = False
            dgvItems.Clear(True)
            Select Case CType(cboParentType.SelectedValue, TranslationParentType)
                Case TranslationParentType.Room
                    ' The label and the list come from the same parent-type switch, so
                    ' FilterDescription and FilterData must cover the same types as these cases.
                    lblFilter.Text = FilterDescription()
                    cboFilter.DataSource = FilterData()
                    pnlFilter.Visible = True
                    columns = 2
                    ' The user's default building is preselected, so the room list opens on that
                    ' building. If that value selects nothing, the list falls back to the value
                    ' -1.
                    cboFilter.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
                    If cboFilter.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                        cboFilter.SelectedValue = -1
                    End If

                ' These two types show the filter list but preselect no value and keep one visible
                ' column.
                Case TranslationParentType.Resource, TranslationParentType.UDFDefinitionItem
                    lblFilter.Text = FilterDescription()
                    cboFilter.DataSource = FilterData()
                    pnlFilter.Visible = True

                Case TranslationParentType.UDFDefinition
                    columns = 2
                Case TranslationParentType.Holiday
                    chkShowOld.Visible = True
                    columns = 3
                    ' Column 0 of the holiday grid is registered as a date column and shown in the
                    ' user's short-date-plus-day format.
                    dgvItems.DateColumns.Add(0)
                    dgvItems.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            End Select
            ' The column count is set before FillList binds the data.
            dgvItems.ColumnsVisible = columns
            FillList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the grid to the rows for the current type and filter, then relabels the headers with
    ''' a row count. For example, if RoomTitleSingular is "Room" and 12 rows come back, the first
    ''' header reads "Room Code (12)".
    ''' </summary>
    Private Sub FillList()
        Try
            dgvItems.DataSource = ItemData()
            Select Case CType(cboParentType.SelectedValue, TranslationParentType)
                Case TranslationParentType.Room
                    dgvItems.Columns("Room").HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code (" & dgvItems.Rows.Count & ")"
                    dgvItems.Columns("Description").HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Name"
                    ' Auto-sizing happens only when no saved column layout exists, so widths the
                    ' user saved are kept.
                    If Not dgvItems.ColumnsSaved Then
                        dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                Case TranslationParentType.Holiday
                    ' The building header takes its name from the configurable singular title. The
                    ' count is added to column 0 instead.
                    dgvItems.Columns("Building").HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                    dgvItems.Columns(0).HeaderText = dgvItems.Columns(0).HeaderText & " (" & dgvItems.Rows.Count & ")"
                    If Not dgvItems.ColumnsSaved Then
                        dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        ' Columns 0 and 2 are sized to their content, and the middle column is
                        ' left as it is.
                        dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                Case Else
                    ' For every other type, the row count is added to whatever header the bound
                    ' data gave column 0.
                    dgvItems.Columns(0).HeaderText = dgvItems.Columns(0).HeaderText & " (" & dgvItems.Rows.Count & ")"
                    If Not dgvItems.ColumnsSaved Then
                        dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub FillTranslations()
        Try
            Dim objDA As New Common.DataAccessComponent
            Dim prmsCollection As SqlClient.SqlParameterCollection = objDA.ParameterCollection()

            Select Case CType(cboParentType.SelectedValue, TranslationParentType)
                Case TranslationParentType.WebMenu
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the caption for the filter label. It returns an empty string for any type without a
    ''' filter list.
    ''' </summary>
    Private Function FilterDescription() As String
        Dim description As String = String.Empty
        Select Case CType(cboParentType.SelectedValue, TranslationParentType)
            Case TranslationParentType.Resource
                description = "Category:"
            Case TranslationParentType.UDFDefinitionItem
                description = "User Defined Field:"
            Case TranslationParentType.Room
                description = Variables.TELLERASettings.BuildingTitleSingular & ":"
        End Select
        Return description
    End Function
    ''' <summary>
    ''' Gives the rows for the filter combo box. It returns Nothing for types other than these
    ''' three, which SetFilter never asks for.
    ''' </summary>
    Private Function FilterData() As DataView
        Dim data As DataView = Nothing
        Select Case CType(cboParentType.SelectedValue, TranslationParentType)
            Case TranslationParentType.Resource
                data = List.Categories(Variables.TELLERAUser.ID, True, True, True, False, False, False, False, False, False, -9999, False, False)
            Case TranslationParentType.UDFDefinitionItem
                data = List.UDFDefinitions(ParentType.None, True)
            Case TranslationParentType.Room
                data = List.Buildings(True, False, True)
        End Select
        Return data
    End Function
    ''' <summary>
    ''' Picks the data source for the grid from the selected parent type. Room, Resource and
    ''' UDFDefinitionItem also read cboFilter.SelectedValue, so SetFilter must fill the filter list
    ''' first. Any type not listed returns Nothing.
    ''' </summary>
    Private Function ItemData() As DataView
        Dim data As DataView = Nothing
        Select Case CType(cboParentType.SelectedValue, TranslationParentType)
            Case TranslationParentType.Room
                data = List.Rooms(CInt(cboFilter.SelectedValue), True, False, Variables.TELLERAUser.ID, False, False)
            Case TranslationParentType.Building
                data = List.Buildings(True, False)
            Case TranslationParentType.Area
                data = List.Areas(False, False)
            Case TranslationParentType.RoomType
                data = List.RoomTypes(True, True)
            Case TranslationParentType.SetupType
                data = List.SetupTypes(True, True, True)
            Case TranslationParentType.Feature
                data = List.Features()
            Case TranslationParentType.Floor
                data = List.Floors(True, True, -1)
            Case TranslationParentType.FloorPlanDiagram
                data = List.FloorPlanDiagrams(-1)
            Case TranslationParentType.View
                data = List.Views(False)
            Case TranslationParentType.Resource
                data = List.Resources(CInt(cboFilter.SelectedValue), False, False)
            Case TranslationParentType.RateSchedule
                data = List.RateSchedules(True)
            Case TranslationParentType.RatePlan
                data = List.RatePlans(True)
            Case TranslationParentType.Calculation
                data = List.Calculations()
            Case TranslationParentType.Account
                data = List.Accounts(True)
            Case TranslationParentType.PaymentType
                data = List.PaymentTypes(True)
            Case TranslationParentType.SalesCategory
                data = List.SalesCategories(True)
            Case TranslationParentType.Category
                data = List.Categories()
            Case TranslationParentType.Status
                data = List.Statuses(False, True, False)
            Case TranslationParentType.EventType
                data = List.EventTypes(True)
            Case TranslationParentType.GroupType
                data = List.GroupTypes(True, True)
            Case TranslationParentType.ReminderType
                data = List.ReminderTypes(True, True)
            Case TranslationParentType.CommentType
                data = List.CommentTypes(True, True)
            Case TranslationParentType.CustomMessage
                data = List.Messages(True)
            Case TranslationParentType.Holiday
                data = List.Holidays(-1)
                ' Unless old holidays are requested, the view is limited to rows whose Date is
                ' after the value from GetTodayOffSet. The limit is a DataView RowFilter, so the
                ' header row count in FillList counts only the rows that remain.
                If Not chkShowOld.Checked Then
                    data.RowFilter = "Date > '" & CStr(Common.Functions.GetTodayOffSet()) & "'"
                End If
            Case TranslationParentType.UDFDefinition
                data = List.UDFDefinitions(ParentType.None)
            Case TranslationParentType.UDFDefinitionItem
                data = List.UDFDefinitionItems(CInt(cboFilter.SelectedValue), False)
            Case TranslationParentType.ReservationSource
                data = List.ReservationSources(True)
            Case TranslationParentType.CancelReason
                data = List.CancelReasons(True)
            Case TranslationParentType.WebTemplate
                data = List.WebTemplates(True, False, True)
            Case TranslationParentType.WebMenu
                data = List.WebMenus(True)
            Case TranslationParentType.WebText
                data = LocalList.WebText(WebTextParentType.None)

            Case TranslationParentType.KioskProfile
                data = List.KioskProfiles()
            Case TranslationParentType.KioskMenu
                data = List.KioskMenus()

        End Select
        Return data
    End Function
#End Region

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    'List Save Subroutines
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
#Region "List Save Subroutines"
    ''' <summary>
    ''' Stores only the selected parent type on the user object. FillForm reads this value on the
    ''' next load to reselect the type.
    ''' </summary>
    Private Sub SaveTranslations()
        Try
            Variables.TELLERAUser.CurrentDataTranslationParentType = CType(cboParentType.SelectedValue, TranslationParentType)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
