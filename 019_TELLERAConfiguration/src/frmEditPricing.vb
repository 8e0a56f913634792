' Edits the pricing rows of one rate schedule, one resource category or one building/view. Which
' of these it is depends on the PricingType given to the constructor. On Load, FillForm fills the
' selector combos for that mode. DisplayData then checks the selections and calls SetItemList,
' which saves pending edits and reads fresh rows through tellera_CFG_Edit_Pricing into a DataView
' bound to dgvPricing. Grid edits mark rows Edited, zero the fields the chosen method does not use
' and lock those cells. SavePricing sends the edited rows back to the same procedure before each
' reload, before a selection change and on close. intCategoryID and intRateSchedule describe the
' rows currently loaded, so they are updated only after a save.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common
Imports TELLERA.Common.Components
Imports TELLERA.Common.Classes
Imports TELLERA.Common.Constants
Imports TELLERA.Common.List

#End Region

''' <summary>
''' The constructor needs a pricing type and a parent ID. For Room mode, set BuildingViewType before
''' the form loads, because FillForm reads it to choose the object that supplies the window title.
''' </summary>
Public Class frmEditPricing
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Member Variables, Properties "

#Region " Enum "
    ''' <summary>
    ''' Sets what intPricingParentID refers to: a rate schedule, a category, or a building/view. In
    ''' RateSchedule mode each load is resolved to Resource or Room rows from the selected
    ''' category's type code.
    ''' </summary>
    Enum PricingType
        RateSchedule
        Resource
        Room
    End Enum
#End Region

#Region " Member Variables "
    ''' <summary>
    ''' Fixed at construction; every branch in FillForm, DisplayData, SavePricing and
    ''' SetReadOnlyPricingCells depends on it.
    ''' </summary>
    Private intPricingType As PricingType
    Private intPricingParentID As Integer
    Private intRateSchedule As Integer
    ''' <summary>
    ''' RateSchedule mode only: the category the displayed rows belong to. SavePricing looks it up
    ''' in the combo's data to decide whether to save the rows as Room or Resource pricing.
    ''' </summary>
    Private intCategoryID As Integer
    Private strPricingDescription As String
    ''' <summary>
    ''' In Resource mode it comes from the loaded Category; in RateSchedule mode it is set from the
    ''' selected category by SetGroupingComboBox. "ROM" selects room pricing and "RES" narrows the
    ''' pricing method list in SetItemList.
    ''' </summary>
    Private strCategoryTypeCode As String
    ''' <summary>
    ''' Handoff between CellParsing and DataError: a percent entry such as "15%" does not parse, so
    ''' CellParsing stores 15 here and sets blnUsePercent, and DataError then writes 15 into the
    ''' cell and clears the flag.
    ''' </summary>
    Private intPercent As Single
    Private blnUsePercent As Boolean
    ''' <summary>
    ''' Column of the last finished cell edit, used by tmrEditNextCell_Tick to reopen editing in the
    ''' same column on the newly entered row. 0 means nothing pending, and column 0 is always
    ''' read-only anyway.
    ''' </summary>
    Private intPricingColumn As Integer
    Private _BuildingViewType As TELLERA.Common.Constants.BuildingViewType

    ''' <summary>
    ''' Used only with WM_SETREDRAW (wParam 0 stops painting, 1 resumes) around the per-row
    ''' formatting in SetItemList.
    ''' </summary>
    <DllImport("User32", EntryPoint:="SendMessageA")> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function
#End Region

#Region " Properties "

    ''' <summary>
    ''' Read only by FillForm in Room mode: Building loads a Building, Area or Views loads a View,
    ''' and any other value leaves the title description empty.
    ''' </summary>
    Public Property BuildingViewType() As TELLERA.Common.Constants.BuildingViewType
        Get
            Return _BuildingViewType
        End Get
        Set(ByVal Value As TELLERA.Common.Constants.BuildingViewType)
            _BuildingViewType = Value
        End Set
    End Property

#End Region

#End Region

#Region " Constructor "
    ''' <summary>
    ''' Only stores the mode and parent; nothing is loaded until the Load event runs FillForm.
    ''' </summary>
    Public Sub New(ByVal intType As PricingType, ByVal intParentID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        Me.intPricingType = intType
        Me.intPricingParentID = intParentID

    End Sub
#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Closing the form raises Closing, which saves the grid, so no save is needed here.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Close()

    End Sub

    Private Sub frmEditPricing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the combos and picks the first category or schedule, but loads no rows; the grid
        ' stays empty until DisplayData succeeds.
        FillForm()

    End Sub

    ''' <summary>
    ''' Also wired to the grouping combo's commit and validation events, so picking a grouping
    ''' reloads the grid without pressing Display.
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click, cboGrouping.SelectionChangeCommitted, cboGrouping.SelectedValueValidated

        DisplayData()

    End Sub

    ''' <summary>
    ''' The order matters: rows are saved under the old selection, then the grid is cleared and
    ''' reloaded, and only then are the tracked IDs moved to the new selection.
    ''' </summary>
    Private Sub cboCategoryRateSchedule_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategoryRateSchedule.SelectionChangeCommitted, cboCategoryRateSchedule.SelectedValueValidated

        ' If no category has been recorded yet (for example when the list was empty at load),
        ' adopt the new selection so the save below has a category to resolve Room versus Resource
        ' from.
        If intCategoryID = 0 AndAlso intPricingType = PricingType.RateSchedule Then
            intCategoryID = Me.cboCategoryRateSchedule.SelectedValue
        End If

        ' The old rows are saved first. The rate schedule and category fields are updated
        ' only afterwards so that save uses the values the rows were loaded with.
        If Not Me.dgvPricing.DataSource Is Nothing Then
            SavePricing()
            ' Clearing the source keeps SetItemList from saving the same rows a second time. It
            ' also leaves the grid empty if DisplayData stops on a missing selection.
            Me.dgvPricing.DataSource = Nothing
        End If
        ' Reloads the grouping list for the new category and resets the grouping selection.
        SetGroupingComboBox()
        DisplayData()

        If intPricingType <> PricingType.RateSchedule Then
            intRateSchedule = Me.cboCategoryRateSchedule.SelectedValue
        Else
            intCategoryID = Me.cboCategoryRateSchedule.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Raised when the building/area/view selector changes. No explicit save is needed: the grid
    ''' still has its DataSource, so SetItemList saves the displayed rows before reloading.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        If intCategoryID = 0 AndAlso intPricingType = PricingType.RateSchedule Then
            intCategoryID = Me.cboCategoryRateSchedule.SelectedValue
        End If

        ' Relabels the selector to match its current mode. A mode not listed keeps the previous
        ' label.
        Select Case Me.cboBuilding.BuildingViewType
            Case Common.Constants.BuildingViewType.Building
                Me.lblBuilding.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
            Case Common.Constants.BuildingViewType.Views
                Me.lblBuilding.Text = "View:"
            Case Common.Constants.BuildingViewType.Area
                Me.lblBuilding.Text = Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ":"
        End Select

        SetGroupingComboBox()
        DisplayData()

        ' As in the category handler, the tracked IDs are refreshed only after the reload's save
        ' has used the old ones.
        If intPricingType <> PricingType.RateSchedule Then
            intRateSchedule = Me.cboCategoryRateSchedule.SelectedValue
        Else
            intCategoryID = Me.cboCategoryRateSchedule.SelectedValue
        End If

    End Sub

    Private Sub frmEditPricing_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Moving focus off the grid ends any open cell edit, so the value being typed reaches the
        ' DataView before SavePricing reads it.
        Me.btnClose.Focus()
        SavePricing()

    End Sub

    Private Sub dgvPricing_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellEndEdit

        Try
            ' Read by tmrEditNextCell_Tick after RowEnter starts the timer.
            intPricingColumn = e.ColumnIndex
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' RowEnter starts this timer so it runs after the row change finishes. For example, finishing
    ''' an edit in the Price column and moving down reopens the Price cell on the new row.
    ''' </summary>
    Private Sub tmrEditNextCell_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEditNextCell.Tick

        Try
            ' Disabled first so each RowEnter triggers only one tick.
            tmrEditNextCell.Enabled = False

            If intPricingColumn <> 0 Then
                Me.dgvPricing.CurrentCell = Me.dgvPricing.RowSelected.Cells(intPricingColumn)
                Me.dgvPricing.BeginEdit(True)

            End If
            ' Cleared even when nothing was reopened, so a later row change without an edit does
            ' not jump into a column.
            intPricingColumn = 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Four outcomes. Format or argument errors on combo columns use the grid's default handling. A
    ''' pending percent value on a percent column is written as the number. Other format errors are
    ''' logged and turned into a range message shown by ErrorHandler. Any other exception is
    ''' re-thrown into ErrorHandler.
    ''' </summary>
    Private Sub dgvPricing_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPricing.DataError

        Try
            If (TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException) AndAlso TypeOf Me.dgvPricing.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                'use default handling
            ElseIf Me.dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso blnUsePercent Then
                ' Cleared before the write so only the entry that set it is handled this way.
                blnUsePercent = False
                Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = intPercent
                ' Leaving Cancel false lets the grid accept the substituted value instead of
                ' holding the user in the cell.
                e.Cancel = False
            ElseIf TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", Common.Globals.Variables.TELLERAException)
            Else
                Throw e.Exception
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Only records the number and never sets the parsed value, so the "%" entry still fails normal
    ''' parsing and DataError applies the number. "12.5%" gives 12.5; "abc%" fails IsNumeric and
    ''' falls to the format error path.
    ''' </summary>
    Private Sub dgvPricing_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvPricing.CellParsing

        Try
            If Me.dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso e.Value.ToString.Contains("%") AndAlso IsNumeric(e.Value.ToString.Replace("%", String.Empty)) Then
                intPercent = CSng(e.Value.ToString.Replace("%", String.Empty))
                blnUsePercent = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The handler writes cells itself, which raises CellValueChanged again; the Static flag makes
    ''' those nested calls return at once.
    ''' </summary>
    Private Sub dgvPricing_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellValueChanged

        Static blnHandled As Boolean
        Try

            ' Are we already processing an events
            If blnHandled Then Exit Sub

            ' We must have a valid row index
            If e.RowIndex < 0 Then
                ' Header and out-of-grid notifications carry a negative row index.
                Exit Sub
            End If

            ' Start our recursive stopper
            blnHandled = True

            ' Choosing a method stores its ID in the hidden PricingMethodID column and zeroes the
            ' fields that method does not use. For example, "Unit" keeps Price and Discount and
            ' zeroes the minimum and maximum charges, the flat, half-day and full-day prices, and
            ' Hours.
            If e.ColumnIndex = Me.dgvPricing.Columns("Pricing Method").Index Then
                Select Case CStr(Nz(Me.dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value, String.Empty))
                    Case "Unit"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Unit
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Reserved Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyReserved
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Event Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyEvent
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Service Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyService
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Specific)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlySpecific
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                    Case "Half Day/Full Day (Reserved Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayReserved
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                    Case "Half Day/Full Day (Event Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayEvent
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                    Case "Half Day/Full Day (Service Time)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayService
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                    ' "(none)" zeroes every price field, including Discount.
                    Case "(none)"
                        Me.dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.None
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Discount").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        Me.dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                End Select

                ' The parameterless overload uses the current cell's row, which is the row being
                ' edited here.
                SetReadOnlyPricingCells()
            End If

            ' The mark is what SavePricing's "Edited <> 0" filter selects, so a row not marked
            ' here is never saved.
            Me.dgvPricing.Rows(e.RowIndex).Cells("Edited").Value = 1

            ' Empty becomes 0. Any other column outside 0–999999, such as 1000000, is reset to 0
            ' with a message. Pricing Method is skipped because it holds text.
            If IsNull(Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            ElseIf e.ColumnIndex <> Me.dgvPricing.Columns("Pricing Method").Index AndAlso (Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                Me.dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

            ' Reset only on the normal path; the nested writes above have already returned through
            ' the guard.
            blnHandled = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reapplies the per-row locked cells to every row after a sort, but only for grids of 250 rows
    ''' or fewer; larger grids are handled one row at a time by RowEnter.
    ''' </summary>
    Private Sub dgvPricing_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles dgvPricing.Sorted

        Try
            If Me.dgvPricing.Rows.Count <= 250 Then
                For Each row As DataGridViewRow In Me.dgvPricing.Rows
                    SetReadOnlyPricingCells(row.Index)
                Next
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each row entered gets its locks set here, which covers grids too large for the bulk pass. It
    ''' also starts the timer that reopens editing in the last column.
    ''' </summary>
    Private Sub dgvPricing_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.RowEnter

        Try
            If Not Me.dgvPricing.CurrentCell Is Nothing Then
                tmrEditNextCell.Enabled = True
                SetReadOnlyPricingCells(e.RowIndex)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click

        ExportPricing()

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Each missing selection throws a TELLERAException that ErrorHandler reports, and focus is
    ''' moved to the control at fault first. Mid drops the label's trailing colon, so "Category:"
    ''' gives "Category is required.".
    ''' </summary>
    Private Sub DisplayData()

        Try
            Cursor = Cursors.WaitCursor

            If Me.cboCategoryRateSchedule.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.cboCategoryRateSchedule.Focus()
                Throw New Exception(Mid(Me.lblCategoryRateSchedule.Text, 1, Me.lblCategoryRateSchedule.Text.Length - 1) & " is required.", Common.Globals.Variables.TELLERAException)
            End If

            If Me.cboGrouping.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Dim strMessage As String

                ' In Room mode the grouping combo lists room types, so the message uses the room
                ' title.
                If intPricingType = PricingType.Room Then
                    strMessage = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type is required."
                Else
                    strMessage = "Grouping is required."
                End If

                Me.cboGrouping.Focus()
                Throw New Exception(strMessage, Common.Globals.Variables.TELLERAException)
            End If

            ' SetItemList takes (type, rate schedule, category, building). Modes map their IDs
            ' differently: in RateSchedule mode the parent is the schedule and the combo holds the
            ' category; in the other two modes the combo holds the schedule and the parent is the
            ' category or the building/view.
            Select Case intPricingType
                Case PricingType.RateSchedule
                    ' A category with type code "ROM" is loaded as room pricing and also needs a
                    ' building; any other code is loaded as resource pricing for that category.
                    If CType(Me.cboCategoryRateSchedule.SelectedItem, DataRowView)("ResourceCategoryTypeCode") = "ROM" Then
                        If Me.cboBuilding.SelectedValue = -9999 Then
                            Me.cboBuilding.Focus()
                            Throw New Exception(Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " is required.", Common.Globals.Variables.TELLERAException)
                        End If

                        SetItemList(PricingType.Room, intPricingParentID, -9999, Me.cboBuilding.SelectedValue)
                    Else
                        SetItemList(PricingType.Resource, intPricingParentID, Me.cboCategoryRateSchedule.SelectedValue)
                    End If
                Case PricingType.Resource
                    SetItemList(PricingType.Resource, Me.cboCategoryRateSchedule.SelectedValue, intPricingParentID)
                Case PricingType.Room
                    SetItemList(PricingType.Room, Me.cboCategoryRateSchedule.SelectedValue, -9999, intPricingParentID)
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' PersistConnection keeps one connection open across the several list loads. It is switched
    ''' off again in Finally, so an exception cannot leave it on.
    ''' </summary>
    Private Sub FillForm()

        Try
            Cursor = Cursors.WaitCursor

            Me.KeyPreview = True
            Me.dgvPricing.ReadOnly = False
            Me.dgvPricing.CellBorderStyle = DataGridViewCellBorderStyle.Single
            Me.dgvPricing.StandardTab = False

            DataAccessComponent.PersistConnection = True

            ' Each mode loads its parent object only for the title text, then sets the combo
            ' labels and data sources.
            Select Case intPricingType
                Case PricingType.RateSchedule
                    Dim objRateSchedule As New RateSchedule
                    objRateSchedule.Load(intPricingParentID)
                    strPricingDescription = objRateSchedule.Description

                    Me.lblCategoryRateSchedule.Text = "Category:"
                    Me.cboCategoryRateSchedule.DataSource = Categories(Common.Globals.Variables.TELLERAUser.ID, True, True, True, False, False, Common.Globals.Variables.TELLERAUser.SecurityAccess(SecurityProcess.Costs), False, True)
                    intCategoryID = Me.cboCategoryRateSchedule.SelectedValue
                    Me.cboGrouping.DataSource = CategoryGroups(0, True, True)

                    objRateSchedule = Nothing

                    Me.lblBuilding.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"

                    ' Administrators get unfiltered building, area and view lists; other users get
                    ' lists filtered by their user ID.
                    If Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator Then
                        Me.cboBuilding.DataSource = Common.List.Buildings(True, False)
                        Me.cboBuilding.Buildings = Common.List.Buildings(True, False)
                        Me.cboBuilding.Areas = Common.List.Areas(Common.Globals.Variables.TELLERAUser.ID, True)
                        Me.cboBuilding.Views = Common.List.Views(False, Common.Globals.Variables.TELLERAUser.ID, False)
                    Else
                        Me.cboBuilding.DataSource = Common.List.Buildings(True, False, False, Common.Globals.Variables.TELLERAUser.ID, False, True)
                        Me.cboBuilding.Buildings = Common.List.Buildings(True, False, False, Common.Globals.Variables.TELLERAUser.ID, False, True)
                        Me.cboBuilding.Areas = Common.List.Areas(Common.Globals.Variables.TELLERAUser.ID, False, False, False, False, True)
                        Me.cboBuilding.Views = Common.List.Views(False, Common.Globals.Variables.TELLERAUser.ID, False, False, True)
                    End If

                    ' Starts with no building chosen; a ROM category then needs one before
                    ' DisplayData will load.
                    Me.cboBuilding.SelectedValue = -1

                Case PricingType.Resource
                    Dim objCategory As New Category
                    objCategory.Load(intPricingParentID)
                    strCategoryTypeCode = objCategory.ResourceCategoryTypeCode
                    strPricingDescription = objCategory.Description
                    Me.lblCategoryRateSchedule.Text = "Rate Schedule:"
                    Me.cboCategoryRateSchedule.DataSource = List.RateSchedules(False)
                    Me.cboGrouping.DataSource = List.CategoryGroups(intPricingParentID, True, True)
                    objCategory = Nothing

                    ' Building selection applies only to RateSchedule mode, so the panel is hidden
                    ' and the grouping panel moves up into its place.
                    Me.pnlBuilding.Visible = False
                    Me.pnlGrouping.Top = Me.pnlBuilding.Top

                Case PricingType.Room
                    Select Case BuildingViewType
                        Case Common.Constants.BuildingViewType.Building
                            Dim objBuilding As New Building
                            objBuilding.Load(intPricingParentID)
                            strPricingDescription = objBuilding.Description
                        Case Common.Constants.BuildingViewType.Area, Common.Constants.BuildingViewType.Views
                            Dim objView As New View
                            objView.Load(intPricingParentID)
                            strPricingDescription = objView.Description
                    End Select

                    Me.lblCategoryRateSchedule.Text = "Rate Schedule:"
                    Me.cboCategoryRateSchedule.DataSource = List.RateSchedules(False)
                    Me.cboGrouping.DataSource = List.RoomTypes(True, True)
                    Me.lblGrouping.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type:"
                    Me.pnlBuilding.Visible = False
                    Me.pnlGrouping.Top = Me.pnlBuilding.Top
            End Select

            DataAccessComponent.PersistConnection = False

            Me.cboCategoryRateSchedule.DisplayMember = "Description"
            Me.cboCategoryRateSchedule.ValueMember = "ID"

            Me.cboGrouping.DisplayMember = "Description"
            Me.cboGrouping.ValueMember = "ID"

            Me.Text = "Edit Pricing (" & strPricingDescription & ")"

            ' The cast assumes the list functions return DataViews. A non-zero count selects the
            ' first entry; otherwise nothing is selected and the grouping combo is left as it was.
            If CType(Me.cboCategoryRateSchedule.DataSource, DataView).Count Then
                Me.cboCategoryRateSchedule.SelectedIndex = 0

                If intPricingType <> PricingType.RateSchedule Then
                    ' In RateSchedule mode the schedule is the fixed parent, so only the other
                    ' modes track it from the combo.
                    intRateSchedule = Me.cboCategoryRateSchedule.SelectedValue
                End If

                SetGroupingComboBox()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            DataAccessComponent.PersistConnection = False
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Saves any displayed edits, then rebuilds the grid from scratch. Room grids have an extra
    ''' leading Building column, so every format index is one higher than for resources: the percent
    ''' column is 4 instead of 3, and the money columns are 3 and 5–9 instead of 2 and 4–8.
    ''' </summary>
    Private Sub SetItemList(ByVal intType As PricingType, ByVal intRateScheduleID As Integer, Optional ByVal intCategoryID As Integer = -9999, Optional ByVal intBuildingID As Integer = -1)

        Try
            Cursor = Cursors.WaitCursor

            Dim objData As New DataAccessComponent(True)
            Dim objParams As SqlParameterCollection = objData.ParameterCollection
            With objParams
                If Not Me.dgvPricing.DataSource Is Nothing Then
                    SavePricing()
                End If

                Me.dgvPricing.Clear(True)

                If intType = PricingType.Room Then
                    Me.dgvPricing.ColumnsVisible = 11
                    Me.dgvPricing.DecimalColumns.Add(10)
                    Me.dgvPricing.MoneyColumns.Add(3)
                    Me.dgvPricing.MoneyColumns.Add(5)
                    Me.dgvPricing.MoneyColumns.Add(6)
                    Me.dgvPricing.MoneyColumns.Add(7)
                    Me.dgvPricing.MoneyColumns.Add(8)
                    Me.dgvPricing.MoneyColumns.Add(9)
                    Me.dgvPricing.PercentColumns.Add(4)
                Else
                    Me.dgvPricing.ColumnsVisible = 10
                    Me.dgvPricing.DecimalColumns.Add(9)
                    Me.dgvPricing.MoneyColumns.Add(2)
                    Me.dgvPricing.MoneyColumns.Add(4)
                    Me.dgvPricing.MoneyColumns.Add(5)
                    Me.dgvPricing.MoneyColumns.Add(6)
                    Me.dgvPricing.MoneyColumns.Add(7)
                    Me.dgvPricing.MoneyColumns.Add(8)
                    Me.dgvPricing.PercentColumns.Add(3)
                End If

                ' Every call from DisplayData passes Room or Resource, so @ParentID is always
                ' sent: the category for resources, the building or view for rooms.
                .Add("@EditType", SqlDbType.Int).Value = EditType.Read
                .Add("@PricingType", SqlDbType.Int).Value = intType
                .Add("@RateScheduleID", SqlDbType.Int).Value = intRateScheduleID

                Select Case intType
                    Case PricingType.Resource
                        .Add("@ParentID", SqlDbType.Int).Value = intCategoryID
                    Case PricingType.Room
                        .Add("@ParentID", SqlDbType.Int).Value = intBuildingID
                End Select

                .Add("@GroupingID", SqlDbType.Int).Value = Me.cboGrouping.SelectedValue
                .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID

                Dim objDS As DataSet = objData.RetrieveDataset("tellera_CFG_Edit_Pricing", objParams)
                Dim objDV As New DataView(objDS.Tables(0))
                ' Rows can only be edited, not added or removed, so every save is for a row the
                ' procedure returned.
                objDV.AllowNew = False
                objDV.AllowDelete = False

                If intType = PricingType.Room Then
                    objDV.Sort = "Building, Description"
                Else
                    objDV.Sort = "Description"
                End If

                Me.dgvPricing.DataSource = objDV
                Me.dgvPricing.Columns(0).Frozen = True
                Me.dgvPricing.Columns(0).ReadOnly = True

                If intType = PricingType.Room Then
                    Me.dgvPricing.Columns(1).Frozen = True
                    Me.dgvPricing.Columns(1).ReadOnly = True
                    Me.dgvPricing.Columns(0).HeaderText = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                    Me.dgvPricing.Columns(1).HeaderText = Common.Globals.Variables.TELLERASettings.RoomTitleSingular
                End If

                ' The plain text column is replaced by a combo bound to the same field, keeping
                ' its width and position. ValueMember is Description, so the cell keeps holding
                ' the method text that CellValueChanged and SetReadOnlyPricingCells compare
                ' against.
                Dim intWidth As Int32 = Me.dgvPricing.Columns.Item("Pricing Method").Width
                Dim intDisplayIndex As Int32 = Me.dgvPricing.Columns.Item("Pricing Method").DisplayIndex

                Me.dgvPricing.Columns.Remove("Pricing Method")
                Dim colComboBoxColumn As New DataGridViewComboBoxColumn
                colComboBoxColumn.DataPropertyName = "Pricing Method"
                colComboBoxColumn.ValueMember = "Description"
                ' The second argument is False for room grids and for resource categories with
                ' code "RES", and True otherwise.
                colComboBoxColumn.DataSource = LocalList.PricingMethods(True, intType <> PricingType.Room AndAlso (intType <> PricingType.Resource OrElse strCategoryTypeCode <> "RES"))
                colComboBoxColumn.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                colComboBoxColumn.HeaderText = "Pricing Method"
                colComboBoxColumn.Name = "Pricing Method"
                colComboBoxColumn.Width = intWidth
                colComboBoxColumn.Frozen = True
                colComboBoxColumn.SortMode = DataGridViewColumnSortMode.Automatic
                colComboBoxColumn.DisplayIndex = intDisplayIndex

                If intType = PricingType.Room Then
                    ' Rooms have Building and Room columns in front, so the combo goes in at index
                    ' 2; resources have only the description, so index 1.
                    Me.dgvPricing.Columns.Insert(2, colComboBoxColumn)
                Else
                    Me.dgvPricing.Columns.Insert(1, colComboBoxColumn)
                End If

                ' Painting is suspended while cells are enabled or disabled row by row. Finally
                ' turns it back on and invalidates, so an error cannot leave the grid unpainted.
                SendMessage(Me.dgvPricing.Handle, WM_SETREDRAW, 0, 0)

                If Me.dgvPricing.Rows.Count <= 250 Then
                    For Each row As DataGridViewRow In Me.dgvPricing.Rows
                        SetReadOnlyPricingCells(row.Index)
                    Next
                End If

                objDS.Dispose()
                objDS = Nothing
                objData.Dispose()
                objData = Nothing
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SendMessage(Me.dgvPricing.Handle, WM_SETREDRAW, 1, 0)
            Invalidate(True)
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sends each edited row as its own procedure call and reuses one parameter collection.
    ''' </summary>
    Private Sub SavePricing()

        Try
            Cursor = Cursors.WaitCursor

            If Me.dgvPricing.DataSource Is Nothing Then
                Exit Sub
            End If

            Dim objData As New DataAccessComponent(True)
            Dim objParams As SqlParameterCollection = objData.ParameterCollection
            With objParams
                Dim objDV As DataView = CType(Me.dgvPricing.DataSource, DataView)
                ' Commits pending row state so every row, including ones just edited, is seen
                ' through the filter below.
                objDV.Table.AcceptChanges()

                ' Narrows the view to marked rows, adding to any filter already present.
                If objDV.RowFilter Is Nothing OrElse objDV.RowFilter.Length = 0 Then
                    objDV.RowFilter = "Edited <> 0"
                Else
                    objDV.RowFilter &= " AND Edited <> 0"
                End If

                Dim curPricingType As PricingType
                Dim item As DataRowView

                ' In RateSchedule mode the row type comes from intCategoryID, the category the
                ' rows were loaded for, not from the current combo selection. That is why handlers
                ' update intCategoryID only after saving.
                If intPricingType = PricingType.RateSchedule Then
                    For Each item In Me.cboCategoryRateSchedule.DataSource
                        If item("ID") = intCategoryID Then
                            If item("ResourceCategoryTypeCode") = "ROM" Then
                                curPricingType = PricingType.Room
                                Exit For
                            Else
                                curPricingType = PricingType.Resource
                                Exit For
                            End If
                        End If
                    Next

                    intRateSchedule = intPricingParentID
                Else
                    curPricingType = intPricingType
                End If

                For Each item In objDV
                    ' Cleared per row, because Create, Delete and Update send different parameter
                    ' sets.
                    .Clear()
                    .Add("@PricingType", SqlDbType.Int).Value = curPricingType

                    ' A method set on a row with PricingID 0 is sent as Create. A method ID of 0
                    ' on a row with a PricingID is sent as Delete with only that ID. Every other
                    ' edited row is sent as Update.
                    If item("PricingMethodID") <> 0 And item("PricingID") = 0 Then
                        .Add("@EditType", SqlDbType.Int).Value = EditType.Create
                        .Add("@RoomResourceID", SqlDbType.Int).Value = item("RoomResourceID")
                        .Add("@Price", SqlDbType.Money).Value = item("Price")
                        .Add("@PricingMethodID", SqlDbType.Int).Value = item("PricingMethodID")
                        .Add("@MinimumCharge", SqlDbType.Money).Value = item("Min. Charge")
                        .Add("@RateID", SqlDbType.Int).Value = intRateSchedule
                        ' The grid shows discount as a percentage and the procedure receives a
                        ' fraction: 15 is sent as 0.15.
                        .Add("@DiscountPercent", SqlDbType.Real).Value = item("Discount") / 100
                        .Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                        .Add("@MaxCharge", SqlDbType.Money).Value = item("Max. Charge")
                        .Add("@FlatAmount", SqlDbType.Money).Value = item("Flat Price")
                        .Add("@HalfDayPrice", SqlDbType.Money).Value = item("Half Day Price")
                        .Add("@FullDayPrice", SqlDbType.Money).Value = item("Full Day Price")
                        .Add("@Hours", SqlDbType.SmallMoney).Value = item("Hours")
                    ElseIf item("PricingMethodID") = 0 And item("PricingID") > 0 Then
                        .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                        .Add("@PricingID", SqlDbType.Int).Value = item("PricingID")
                    Else
                        .Add("@EditType", SqlDbType.Int).Value = EditType.Update
                        .Add("@PricingID", SqlDbType.Int).Value = item("PricingID")
                        .Add("@RoomResourceID", SqlDbType.Int).Value = item("RoomResourceID")
                        .Add("@Price", SqlDbType.Money).Value = item("Price")
                        .Add("@PricingMethodID", SqlDbType.Int).Value = item("PricingMethodID")
                        .Add("@MinimumCharge", SqlDbType.Money).Value = item("Min. Charge")
                        .Add("@DiscountPercent", SqlDbType.Real).Value = item("Discount") / 100
                        .Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                        .Add("@MaxCharge", SqlDbType.Money).Value = item("Max. Charge")
                        .Add("@FlatAmount", SqlDbType.Money).Value = item("Flat Price")
                        .Add("@HalfDayPrice", SqlDbType.Money).Value = item("Half Day Price")
                        .Add("@FullDayPrice", SqlDbType.Money).Value = item("Full Day Price")
                        .Add("@Hours", SqlDbType.SmallMoney).Value = item("Hours")
                    End If

                    If .Count > 0 Then
                        objData.Execute("tellera_CFG_Edit_Pricing", objParams)
                    End If
                Next

                ' Moves the tracked schedule to the current selection once the rows loaded under
                ' the old one are written.
                If intPricingType <> PricingType.RateSchedule Then
                    intRateSchedule = Me.cboCategoryRateSchedule.SelectedValue
                End If

                objDV.Dispose()
                objDV = Nothing
                item = Nothing
                objData.Dispose()
                objData = Nothing
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The grouping combo is enabled only when a category or schedule is selected, and its
    ''' selection is reset each time so the user picks again.
    ''' </summary>
    Private Sub SetGroupingComboBox()

        Try
            Cursor = Cursors.WaitCursor

            If Me.cboCategoryRateSchedule.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.cboGrouping.Enabled = False
            Else
                If intPricingType = PricingType.RateSchedule Then
                    Dim drvItem As DataRowView = CType(Me.cboCategoryRateSchedule.SelectedItem, DataRowView)
                    strCategoryTypeCode = drvItem("ResourceCategoryTypeCode")

                    ' Only "ROM" categories use the building selector; for others the building is
                    ' cleared and the panel disabled.
                    If strCategoryTypeCode = "ROM" Then
                        Me.pnlBuilding.Enabled = True
                    Else
                        Me.cboBuilding.SelectedValue = -1
                        Me.pnlBuilding.Enabled = False
                    End If

                    ' Groupings are reloaded for the chosen category. In the other modes the list
                    ' set in FillForm stays.
                    Me.cboGrouping.DataSource = CategoryGroups(Me.cboCategoryRateSchedule.SelectedValue, True, True)
                End If

                Me.cboGrouping.Enabled = True
                Me.cboGrouping.SelectedValue = -1
            End If

            Me.lblGrouping.Enabled = Me.cboGrouping.Enabled
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Overload for the row holding the current cell.
    ''' </summary>
    Private Sub SetReadOnlyPricingCells()
        SetReadOnlyPricingCells(Me.dgvPricing.CurrentCell.RowIndex)
    End Sub

    ''' <summary>
    ''' Maps the row's pricing method to flags that name the column groups to lock, then enables or
    ''' disables each price cell. For example, "Hourly (Specific)" locks Flat, Half Day and Full Day
    ''' Price and leaves Price, Discount, the charges and Hours editable, matching the fields
    ''' CellValueChanged zeroes. "(none)" locks all eight; an empty or unknown method locks none.
    ''' </summary>
    Private Sub SetReadOnlyPricingCells(ByVal intRowIndex As Integer)

        Try
            Dim blnFlatAmount As Boolean
            Dim blnHourlyRate As Boolean
            Dim blnHalfFullDayRates As Boolean
            Dim blnBothRates As Boolean
            Dim blnMinChargeMaxCharge As Boolean
            Dim blnNoRates As Boolean

            Select Case CStr(Nz(Me.dgvPricing.Rows(intRowIndex).Cells("Pricing Method").Value, String.Empty))
                Case "Unit"
                    blnFlatAmount = True
                    blnHourlyRate = True
                    blnHalfFullDayRates = True
                    blnBothRates = True
                Case "Hourly (Reserved Time)"
                    blnHourlyRate = True
                    blnBothRates = True
                Case "Hourly (Event Time)"
                    blnHourlyRate = True
                    blnBothRates = True
                Case "Hourly (Service Time)"
                    blnHourlyRate = True
                    blnBothRates = True
                Case "Hourly (Specific)"
                    blnHalfFullDayRates = True
                    blnBothRates = True
                Case "Half Day/Full Day (Reserved Time)"
                    blnMinChargeMaxCharge = True
                    blnFlatAmount = True
                    blnHalfFullDayRates = True
                Case "Half Day/Full Day (Event Time)"
                    blnMinChargeMaxCharge = True
                    blnFlatAmount = True
                    blnHalfFullDayRates = True
                Case "Half Day/Full Day (Service Time)"
                    blnMinChargeMaxCharge = True
                    blnFlatAmount = True
                    blnHalfFullDayRates = True
                Case "(none)"
                    blnMinChargeMaxCharge = True
                    blnFlatAmount = True
                    blnHourlyRate = True
                    blnHalfFullDayRates = True
                    blnBothRates = True
                    blnNoRates = True
            End Select

            For Each col As DataGridViewColumn In Me.dgvPricing.Columns
                Dim blnReadOnly As Boolean

                Select Case col.Name
                    Case "Price"
                        blnReadOnly = blnMinChargeMaxCharge
                    Case "Discount"
                        blnReadOnly = blnNoRates
                    Case "Min. Charge"
                        blnReadOnly = blnFlatAmount
                    Case "Max. Charge"
                        blnReadOnly = blnFlatAmount
                    Case "Flat Price"
                        blnReadOnly = blnHalfFullDayRates
                    Case "Half Day Price"
                        blnReadOnly = blnBothRates
                    Case "Full Day Price"
                        blnReadOnly = blnBothRates
                    Case "Hours"
                        blnReadOnly = blnHourlyRate
                End Select

                If blnReadOnly Then
                    Me.dgvPricing.DisableCell(Me.dgvPricing.Rows(intRowIndex).Cells(col.Name))
                Else
                    Me.dgvPricing.EnableCell(Me.dgvPricing.Rows(intRowIndex).Cells(col.Name))
                End If
            Next

            ' Reasserts that the identifying leading columns stay read-only: column 0 always, and
            ' column 1 when it holds the room name (Room mode, or RateSchedule mode showing a ROM
            ' category).
            If Not Me.dgvPricing.Columns(0).ReadOnly Then
                Me.dgvPricing.Columns(0).ReadOnly = True
            End If

            If intPricingType = PricingType.Room Then
                If Not Me.dgvPricing.Columns(1).ReadOnly Then
                    Me.dgvPricing.Columns(1).ReadOnly = True
                End If
            ElseIf intPricingType = PricingType.RateSchedule Then
                If CType(Me.cboCategoryRateSchedule.SelectedItem, DataRowView)("ResourceCategoryTypeCode") = "ROM" AndAlso Not Me.dgvPricing.Columns(1).ReadOnly Then
                    Me.dgvPricing.Columns(1).ReadOnly = True
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hands the grid to OutputToExcel with "Pricing" as its name; errors are reported, not raised.
    ''' </summary>
    Private Sub ExportPricing()

        Try
            OutputToExcel(Me.dgvPricing, "Pricing")
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
