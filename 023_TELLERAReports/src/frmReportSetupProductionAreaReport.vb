' A setup dialog for a production-area report, built on ReportSetupForm, where the chosen category
' decides which production areas can be picked. SetForm binds the category combo, adding a
' synthetic "(multiple)" entry with ID -1. Choosing that entry disables the production-area combo
' and inserts a Categories tab. The Load handler hides the Options tab when ShowOptions was set
' False beforehand. View runs SetReport, opens a bookings form under the same MDI parent, then
' either closes this form or reloads its constraints.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects
Imports System.Windows.Forms

Public Class frmReportSetupProductionAreaReport

    Inherits ReportSetupForm

#Region "Declarations"

    ''' <summary>
    ''' Read only in the Load handler, so ShowOptions must be set before the form loads to have any
    ''' effect.
    ''' </summary>
    Private blnShowOptions As Boolean = True
    ''' <summary>
    ''' Set True in ViewResults before SetReport runs and reset to False only if that path throws;
    ''' exposed through ViewBookings.
    ''' </summary>
    Private blnViewBookings As Boolean

#End Region

#Region "Constructor"

    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"

    Public WriteOnly Property EnableShowItemNotes() As Boolean

        Set(ByVal value As Boolean)
            chkShowItemNotes.Enabled = value
            pnlShowItemNotes.Visible = value
            ' Registers or unregisters the checkbox with the base form's disabled-control list, so
            ' the list matches its Enabled state; the other Enable properties follow the same
            ' pattern.
            If Not value Then
                AddDisabledControl(chkShowItemNotes)
            Else
                RemoveDisabledControl(chkShowItemNotes)
            End If
        End Set

    End Property

    Public WriteOnly Property EnableShowItemSpecialInstructions() As Boolean

        Set(ByVal value As Boolean)
            chkShowItemSpecialInstructions.Enabled = value
            pnlShowItemSpecialInstructions.Visible = value
            If Not value Then
                AddDisabledControl(chkShowItemSpecialInstructions)
            Else
                RemoveDisabledControl(chkShowItemSpecialInstructions)
            End If

        End Set

    End Property

    Public WriteOnly Property EnableShowItemSelections() As Boolean

        Set(ByVal value As Boolean)
            chkShowItemSelections.Enabled = value
            pnlShowItemSelections.Visible = value
            If Not value Then
                AddDisabledControl(chkShowItemSelections)
            Else
                RemoveDisabledControl(chkShowItemSelections)
            End If

        End Set

    End Property

    Public WriteOnly Property EnableShowUDFs() As Boolean

        Set(ByVal value As Boolean)
            chkShowUDFs.Enabled = value
            pnlShowUDFs.Visible = value
            If Not value Then
                AddDisabledControl(chkShowUDFs)
            Else
                RemoveDisabledControl(chkShowUDFs)
            End If
        End Set

    End Property

    Public WriteOnly Property ShowOptions() As Boolean

        Set(ByVal value As Boolean)
            blnShowOptions = value
        End Set

    End Property

    Public WriteOnly Property ShowView() As Boolean

        Set(ByVal value As Boolean)
            btnView.Visible = value
        End Set

    End Property
    Public Property ViewBookings() As Boolean

        Get
            Return blnViewBookings
        End Get

        Set(ByVal value As Boolean)
            blnViewBookings = value
        End Set

    End Property

#End Region

#Region "Private Subroutines and Functions"

    Private Sub frmReportSetupProductionAreaReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' The Contains guard keeps Remove from running on a page that is not present.
            If Not blnShowOptions AndAlso tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabOptions)
            End If

            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        ViewResults()
    End Sub

    ''' <summary>
    ''' Handles both a committed selection and a validated value, so typed and picked categories
    ''' reload the production areas in the same way.
    ''' </summary>
    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated

        Try
            ' With no category chosen, falls back to the first row so that SelectedValue yields an
            ' ID for the production-area query.
            If cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboCategory.SelectedIndex = 0
            End If
            cboProductionArea.DataSource = Common.List.ProductionAreas(CInt(cboCategory.SelectedValue), False, True)
            SetCategoriesTab()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub SetForm()

        Try
            If cboCategory Is Nothing Then Exit Sub
            ' Categories
            Dim objCategoriesDefaultView As New DataView(ReportSetup.Categories.Table.Copy())
            objCategoriesDefaultView.Sort = ReportSetup.Categories.Sort
            objCategoriesDefaultView.RowFilter = ReportSetup.Categories.RowFilter
            Dim objDataRowView As DataRow = objCategoriesDefaultView.Table.NewRow()
            objDataRowView("Description") = "(multiple)"
            ' The value -1 is what SetCategoriesTab tests for to switch into multiple-category
            ' mode.
            objDataRowView("ID") = -1
            objDataRowView("Type") = "CAT"
            objDataRowView("Active") = 1
            objDataRowView("OriginalValue") = 0
            objDataRowView("Selected") = 0
            objDataRowView("UseProductionAreas") = 1

            objCategoriesDefaultView.Table.Rows.Add(objDataRowView)
            cboCategory.DataSource = objCategoriesDefaultView

            ' The first base call runs once categories are bound, so cboCategory.SelectedValue can
            ' feed the production-area query; the second runs again after that list is bound.
            MyBase.SetForm()
            cboProductionArea.DataSource = Common.List.ProductionAreas(CInt(cboCategory.SelectedValue), False, True)
            MyBase.SetForm()
            SetCategoriesTab()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetCategoriesTab()

        Try
            ' "(multiple)" selected: production area is forced to -1 and disabled, and the setup
            ' filters by categories instead.
            If cboCategory.SelectedValue = -1 Then
                cboProductionArea.SelectedValue = -1
                cboProductionArea.Enabled = False
                ReportSetup.UseCategories = True
                ' Statuses and Options are removed and re-added so that Categories comes before
                ' them; the Contains guard stops Categories being added twice.
                If Not tabReportSetup.TabPages.Contains(tabCategories) Then
                    tabReportSetup.TabPages.Remove(tabStatuses)
                    tabReportSetup.TabPages.Remove(tabOptions)
                    tabReportSetup.TabPages.Add(tabCategories)
                    tabReportSetup.TabPages.Add(tabStatuses)
                    tabReportSetup.TabPages.Add(tabOptions)
                End If
            Else
                cboProductionArea.Enabled = True
                ReportSetup.UseCategories = False
                ' Any other category hides the Categories tab again and returns to single
                ' production-area filtering.
                If tabReportSetup.TabPages.Contains(tabCategories) Then tabReportSetup.TabPages.Remove(tabCategories)
            End If
            tabReportSetup.SelectedTab = tabDateRange
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub SelectAllFilters()

        Try
            MyBase.SelectAllFilters()
            ' For a ResourceSchedule setup, the Categories tab is removed after the base selects
            ' all filters.
            If TypeOf ReportSetup Is ResourceSchedule AndAlso tabReportSetup.TabPages.Contains(tabCategories) Then
                tabReportSetup.TabPages.Remove(tabCategories)
            End If

            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean

        Try
            ' Each missing combo adds its own message and points SetSelectedField at that combo on
            ' the Date Range tab, so both errors can be reported together.
            If cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Category is required.")
                SetSelectedField(tabDateRange, cboCategory)
            End If

            If cboProductionArea.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Production Area is required.")
                SetSelectedField(tabDateRange, cboProductionArea)
            End If

            ValidateBaseFields(objError)
            ' Returns True only when no errors exist; after showing errors, or after an exception,
            ' it falls through with the default False. SelectField in Finally runs on every path.
            If objError.ErrorsExist Then
                objError.Show()
                Exit Try
            End If

            Return True

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try

    End Function

    Private Sub ViewResults()

        Dim frmChild As frmReportSetupBookings

        Try
            blnViewBookings = True
            ' Stops without opening anything when SetReport returns False.
            If Not SetReport() Then Exit Sub
            Cursor = Cursors.WaitCursor

            ' The bookings form shares this form's MDI parent and receives the same ReportSetup
            ' object.
            frmChild = New frmReportSetupBookings(ReportSetup) With {
                .MdiParent = MdiParent
            }
            frmChild.Show()

            ' Either closes this dialog, per the user setting, or reloads constraints and list
            ' boxes when the setup is new or not memorized.
            If TELLERAUser.CloseReportSetupForm Then
                Close()
            ElseIf Not ReportSetup.Memorized OrElse ReportSetup.IsNew Then
                ReportSetup.GetConstraints()
                SetListBoxes()
            End If

        Catch ex As Exception
            ' Clears the flag so a failed view does not leave ViewBookings reporting True.
            blnViewBookings = False
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
