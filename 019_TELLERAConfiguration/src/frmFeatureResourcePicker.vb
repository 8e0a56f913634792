' Shows a dialog for picking one resource from a grid, narrowed by category, then by grouping
' within that category, then by typed search text. Loading binds the building's categories and
' calls SetCategory, which reloads groupings and resources and saves a base filter. SetListBox
' adds any grouping condition and saves that as strFilter, and SetFilter adds the search text on
' top. Each stage rebuilds from the string the stage before it saved, so changing an earlier
' choice replaces the later conditions instead of stacking them. A caller reads ResourceID after
' the dialog closes with OK.
Option Explicit On

Imports TELLERA.Common.Globals

Public Class frmFeatureResourcePicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Class Variables"
    ''' <summary>
    ''' Stays zero until SelectResource stores the ID cell of the chosen row, and cancelling leaves
    ''' it at zero.
    ''' </summary>
    Private intResourceID As Integer
    Private intBuildingID As Integer
    Private intCategoryID As Integer
    ''' <summary>
    ''' Category-level filter saved by SetCategory; SetListBox starts from it every time, so
    ''' grouping conditions never pile up.
    ''' </summary>
    Private strResourceFilter As String
    ''' <summary>
    ''' Category plus grouping filter; SetFilter starts from it, so new search text replaces the old
    ''' instead of adding to it.
    ''' </summary>
    Private strFilter As String
    ''' <summary>
    ''' Resource view for the current category; it becomes the grid's data source, so changing its
    ''' RowFilter changes the rows shown.
    ''' </summary>
    Private dvwResources As DataView
#End Region

#Region "Public Properties"
    Public ReadOnly Property ResourceID() As Integer
        Get
            Return intResourceID
        End Get
    End Property
#End Region

#Region "Control Events"

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click

        Try
            Close()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Both committing and validating a grouping rebuild the grid from the saved category filter.
    ''' </summary>
    Private Sub cboGrouping_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboGrouping.SelectionChangeCommitted, cboGrouping.SelectedValueValidated

        SetListBox()

    End Sub

    ''' <summary>
    ''' Double-clicking the grid works the same as pressing Select.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click, dgvResources.DoubleClick

        SelectResource()
    End Sub

    Private Sub frmFeatureResourcePicker_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged

        SetFilter()

    End Sub

    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated

        SetCategory()

    End Sub
#End Region

#Region "Public Methods"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Building and category are only stored here; FillForm uses them when the form loads.
    ''' </summary>
    Public Sub New(ByVal strFeature As String, ByVal intBuilding As Integer, ByVal intCategory As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Text += " (" & strFeature & ")"
        Me.intBuildingID = intBuilding
        Me.intCategoryID = intCategory
    End Sub
#End Region

#Region "Private Methods"

    Private Sub FillForm()

        Try

            With cboCategory

                .DataSource = Common.List.BuildingCategories(Me.intBuildingID, True, False)

                'Preselect category if passed
                If Me.intCategoryID <> 0 Then
                    .SelectedValue = Me.intCategoryID
                End If

            End With

            ' Runs even when no category was preselected, so the groupings and grid are filled
            ' from whatever the combo shows.
            SetCategory()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetCategory()

        Try

            'If we have added a value to the list - pick the empty line
            If cboCategory.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboCategory.SelectedIndex = 0
            End If

            With cboGrouping
                .DataSource = Common.List.CategoryGroups(CInt(cboCategory.SelectedValue), True, True)
                ' -1 means no grouping, which SetListBox treats as showing every grouping of the
                ' category.
                .SelectedValue = -1
            End With

            dvwResources = Common.List.Resources(CInt(cboCategory.SelectedValue), 0, False, False, 0)
            ' Adds the OverrideDescription condition to any filter the view already has, wrapped
            ' in parentheses so an OR in it stays contained; for example 'A OR B' becomes '(A OR
            ' B) AND OverrideDescription = 0'.
            If dvwResources.RowFilter = String.Empty Then
                dvwResources.RowFilter = "OverrideDescription = 0"
            Else
                dvwResources.RowFilter = "(" & dvwResources.RowFilter & ") AND OverrideDescription = 0"
            End If
            strResourceFilter = dvwResources.RowFilter

            SetListBox()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SelectResource()

        Try
            Dim selectedRow As DataGridViewRow

            selectedRow = dgvResources.RowSelected

            ' Throwing sends the message through ErrorHandler and skips Close, so the dialog stays
            ' open and ResourceID keeps its old value.
            If selectedRow Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                intResourceID = CInt(selectedRow.Cells("ID").Value)
            End If

            Me.ActiveControl = btnSelect
            ' OK lets the caller tell a pick from a cancel, since btnCancel closes without setting
            ' a result.
            DialogResult = Windows.Forms.DialogResult.OK
            Close()

        Catch ex As Exception

            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetListBox()

        Try

            dgvResources.Clear()
            'If we have added a value to the list - pick the empty line
            If cboGrouping.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboGrouping.SelectedValue = -1
            End If

            If cboGrouping.SelectedValue = -1 Then
                dvwResources.RowFilter = strResourceFilter
            Else

                If strResourceFilter = String.Empty Then
                    dvwResources.RowFilter = "GroupingID = " & cboGrouping.SelectedValue
                Else
                    ' For example, with base 'OverrideDescription = 0' and grouping 5, the view
                    ' gets 'OverrideDescription = 0 AND GroupingID = 5'.
                    dvwResources.RowFilter = strResourceFilter & " AND GroupingID = " & cboGrouping.SelectedValue
                End If

            End If

            strFilter = dvwResources.RowFilter

            ' Rebinds the view after the grid was cleared, so the new RowFilter shows up at once.
            dgvResources.DataSource = dvwResources

            SetFilter()

        Catch ex As Exception

            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetFilter()
        Try

            Dim result As DataView = CType(dgvResources.DataSource, DataView)
            'Set the filter
            If txtSearch.Text <> String.Empty Then
                ' strFilter is wrapped in parentheses so an OR inside it cannot escape the AND.
                ' Quotes are doubled to keep the LIKE literal intact and [ ] are bracketed. A view
                ' takes wildcards only at a pattern's ends, so a typed * or % splits the text into
                ' parts that must each appear: "desk*2" gives LIKE '%desk%' AND ... LIKE '%2%'.
                result.RowFilter = "(" & strFilter & ") AND " & LikeFilter("Description", txtSearch.Text)
            Else
                result.RowFilter = strFilter
            End If

            ' Rows.Count is read after the filter is applied, so the header shows how many
            ' resources match, such as 'Resource (12)'.
            dgvResources.Columns.Item(0).HeaderText = "Resource (" & dgvResources.Rows.Count & ")"
            ' The first column is auto-sized only when ColumnsSaved is False.
            If dgvResources.ColumnsSaved = False Then
                dgvResources.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' No row stays highlighted after refiltering, so Select needs a fresh choice from the
            ' current list.
            dgvResources.ClearSelection()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
