' Keeps the users and chart parts of a data-extraction edit form in step with the BrowseFilter
' held in TELLERAObject. SetFieldDataSources binds the combo lists, and GetFieldValues later
' copies every control back into that filter, so both need TELLERAObject to already be a
' BrowseFilter. The owner chosen in cboUser is shared state: it is removed from the user picker's
' lists and becomes the filter's OwnerID. SetChart resets and locks chart controls to suit the
' chosen chart type, and EditFilter opens the advanced filter for the selected filter-grid row.
Option Explicit On
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reports
Imports TELLERA.Common.Forms.Functions
Imports TELLERA.Common.DataAccess

Partial Public Class frmDataExtractionEdit
    Inherits EditForm

#Region "Controls"
#End Region

#Region "Methods"

    Private Sub SetOrderByMoveButtons()
        Try
            ' With nothing selected, both buttons are off, since there is no row to move.
            If dgvOrderBySelected.SelectedRows.Count = 0 Then
                btnOrderByMoveDown.Enabled = False
                btnOrderByMoveUp.Enabled = False
            Else
                ' This looks at the whole selection, not only the current row. For example, with
                ' three rows and rows 0 and 2 selected, both Up and Down are disabled.
                btnOrderByMoveUp.Enabled = Not dgvOrderBySelected.Rows(0).Selected
                btnOrderByMoveDown.Enabled = Not dgvOrderBySelected.Rows(dgvOrderBySelected.Rows.Count - 1).Selected
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetUsers()
        Try
            ' Each of the three lists leaves out the user chosen in cboUser, so the owner can
            ' never also appear as a shared user. Available users must be active and not yet
            ' selected.
            pikUsers.FilterAvailable = "Selected = 0 AND Active <> 0 AND Type <> " & CStr(1) & " AND ID <> " & cboUser.CheckValueSelected
            ' Unlike the available list, this list does not check Active, so inactive users who
            ' are already selected still appear.
            pikUsers.FilterSelected = "Selected = 1 AND Type <> 1  AND Type <> " & CStr(1) & " AND ID <> " & cboUser.CheckValueSelected
            pikUsers.FilterAddAll = "Active <> 0 AND Type <> 1 AND ID <> " & cboUser.CheckValueSelected
            ' The filters take effect only when the picker is refilled, so this must run again
            ' after cboUser changes.
            pikUsers.FillItems()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        ' InitializeFilter runs before any control value is copied into the filter.
        InitializeFilter()

        With DirectCast(TELLERAObject, BrowseFilter)
            .Description = txtDescription.Text
            .FilterType = CType(cboFilterType.CheckValueSelected(), BrowseMode)
            .DisplayInBrowser = chkDisplayInBrowser.Checked
            .OpenInNavigator = CType(cboOpenInNavigator.CheckValueSelected(), BrowseFilter.OpenNavigatorMode)
            ' This takes the same cboUser value that SetUsers leaves out of the picker lists.
            .OwnerID = CInt(cboUser.CheckValueSelected())
            .TopRecords = CInt(numTop.Value)
            .ChartType = CType(cboChartType.CheckValueSelected(), ChartType)
            .ChartTitle = (txtChartTitle.Text)
            .ChartFooter = txtChartFooter.Text
            .VerticalAxisTitle = txtVerticalAxisTitle.Text
            .HorizontalAxisTitle = txtHorizontalAxisTitle.Text
            .ShowLegend = chkShowLegend.Checked
            .LegendAlignment = CType(cboLegendAlignment.CheckValueSelected(), ChartLegendAlignment)
            .LegendHeader = txtLegendHeader.Text
            .LegendFooter = txtLegendFooter.Text
            .MarkerStyle = CType(cboMarkerStyle.CheckValueSelected(), ChartMarkerStyle)
            .MarkerSize = CType(cboMarkerSize.CheckValueSelected(), ChartMarkerSize)
            ' The shared users are taken from the picker's current items as a whole.
            .Users = pikUsers.Items
        End With
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboFilterType.DataSource = BrowseModes()
        cboOpenInNavigator.DataSource = OpenNavigatorModes()
        ' The user list is built with the filter's current OwnerID, so TELLERAObject must already
        ' hold a BrowseFilter here. Otherwise the DirectCast throws.
        cboUser.DataSource = List.Users(False, True, False, DirectCast(TELLERAObject, BrowseFilter).OwnerID, False, False, True, False, False, True)
        cboChartType.DataSource = LocalList.ChartTypes
        cboLegendAlignment.DataSource = LocalList.ChartLegendAlignments
        cboMarkerStyle.DataSource = LocalList.ChartMarkerStyles
        cboMarkerSize.DataSource = LocalList.ChartMarkerSizes
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' btnPreview can be Nothing here, so it is aligned with OK only when it exists.
        If Not btnPreview Is Nothing Then
            btnPreview.Top = btnOK.Top
        End If

    End Sub

    ' Sets the appropriate chart defaults for the selected chart type
    Public Sub SetChart()
        Try
            ' When no chart type is chosen, it is treated as None, which clears every chart field
            ' and disables the chart panel.
            If cboChartType.CheckValueSelected = Constants.EMSIDNothing Then
                cboChartType.SelectedValue = ChartType.None
            End If
            ' Everything is re-enabled first, so controls disabled for an earlier chart type do
            ' not stay locked after the type changes.
            Me.pnlChart.Enabled = True
            Me.txtVerticalAxisTitle.Enabled = True
            Me.txtHorizontalAxisTitle.Enabled = True
            Select Case CType(cboChartType.SelectedValue, ChartType)
                Case ChartType.None
                    Me.txtChartTitle.Text = String.Empty
                    Me.txtChartFooter.Text = String.Empty
                    Me.txtVerticalAxisTitle.Text = String.Empty
                    Me.txtHorizontalAxisTitle.Text = String.Empty
                    Me.chkShowLegend.Checked = False
                    Me.cboLegendAlignment.SelectedValue = ChartLegendAlignment.BottomCenter
                    Me.txtLegendHeader.Text = String.Empty
                    Me.txtLegendFooter.Text = String.Empty
                    Me.cboMarkerStyle.SelectedValue = ChartMarkerStyle.None
                    Me.cboMarkerSize.SelectedValue = ChartMarkerSize.NoMarker
                    Me.pnlChart.Enabled = False

                ' These types have no axes, so the axis titles are cleared and locked. Any other
                ' type keeps its existing chart text.
                Case ChartType.Pie, ChartType.Funnel, ChartType.Doughnut, ChartType.ColorizedArea
                    Me.txtVerticalAxisTitle.Text = String.Empty
                    Me.txtHorizontalAxisTitle.Text = String.Empty
                    Me.txtVerticalAxisTitle.Enabled = False
                    Me.txtHorizontalAxisTitle.Enabled = False

            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditFilter()
        Dim dgvRow As DataGridViewRow

        Try
            dgvRow = dgvFilter.RowSelected
            ' If no row is selected, nothing happens.
            If (dgvRow Is Nothing) Then Return

            ' The row's cells 0 to 3 become FindField's name, field type and two flags. The result
            ' decides which overload of SetAdvancedFieldFilter is called.
            With DirectCast(TELLERAObject, BrowseFilter).FindField(CType(dgvRow.Cells(1).Value, BrowseFieldType), CBool(dgvRow.Cells(2).Value), dgvRow.Cells(0).Value.ToString, False, CBool(dgvRow.Cells(3).Value))
                If .UDF Then
                    ' For a UDF, its ID, description, field type and multi-select flag are passed
                    ' along with the field.
                    SetAdvancedFieldFilter(.Field, .UDFID, .UDFDescription, .UDFFieldType, .MultiSelectUDF, True)
                Else
                    SetAdvancedFieldFilter(.Field, True)
                End If
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


#End Region

End Class
