' Lists academic units for one campus domain inside the shared browse form, and opens an edit form
' for new or existing units. SetObjects fills the domain combo and picks a starting domain from
' the current user's type, domain and access rights. A committed or validated domain change
' reloads the list through FillList, which the base fills from GetListData. After each fill, the
' Delete button is re-evaluated from the selected row's flag. The print button opens a context
' menu whose three entries each run a report for the selected domain through PrintReport.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmUnitBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    '******************************************************************
    '  Explicitly declare constructor
    '******************************************************************
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Control event procedures "

    '******************************************************************
    '  Show list of units
    '******************************************************************
    Private Sub mnuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuList.Click
        ' The key string must match a Case in PrintReport; an unmatched key leaves the report data
        ' source as it was.
        Dim rpt As New rptUnits
        PrintReport(rpt, "List")
    End Sub

    '******************************************************************
    '  Show list of unit rooms
    '******************************************************************
    Private Sub mnuRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRooms.Click
        Dim rpt As New rptUnitRooms
        PrintReport(rpt, "Rooms")
    End Sub

    '******************************************************************
    '  Show list of unit subjects
    '******************************************************************
    Private Sub mnuSubjects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSubjects.Click
        Dim rpt As New rptUnitSubjects
        PrintReport(rpt, "Subjects")
    End Sub

    '******************************************************************
    '  Enable delete buttons when row is clicked
    '******************************************************************
    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            ' OrElse stops Cells from being read when no row is selected. Column 4 lies past the
            ' two visible columns. With no row, or a 0 there, Delete is disabled.
            If dgvBrowse.RowSelected Is Nothing OrElse dgvBrowse.RowSelected.Cells(4).Value = 0 Then ' Is AllowDelete
                btnDelete.Enabled = False
            Else
                btnDelete.Enabled = True
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    '******************************************************************
    '  Fill list when selection in domain changes
    '******************************************************************
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        Try
            ' Add special "code" to handle the selecting of all domains
            If cboDomain.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                cboDomain.SelectedIndex = 0
            End If

            FillList()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " BrowseForm methods "

    '******************************************************************
    '  Define form-level variables
    '******************************************************************
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New AcademicUnit
        Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Campus
        ListType = TELLERASettings.AcademicUnitTitlePlural
        HideViewOptions = True

        cboDomain.DataSource = List.CampusDomains(True)
        ' TELLERA-type users start on their default domain, and the combo stays enabled for them.
        If TELLERAUser.Type = TELLERA.Common.Constants.UserType.TELLERAUser Then
            cboDomain.SelectedValue = TELLERAUser.DefaultDomainID
        Else
            ' DomainID is tested as a Boolean, so any nonzero value counts as set, and 0 falls
            ' through to the first entry.
            If TELLERAUser.DomainID Then
                cboDomain.SelectedValue = TELLERAUser.DomainID
                'Check submitted unit for domain managers
                If TELLERAUser.AcademicUnitID Then
                    ' Locking the label and combo applies only when the user has a unit and lacks
                    ' the ManageAll right, which keeps the list on the user's own domain.
                    If Not TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.Campus_UnitBrowse_ManageAll) Then
                        lblDomain.Enabled = False
                        cboDomain.Enabled = False
                    End If
                End If
            Else
                cboDomain.SelectedIndex = 0
            End If
        End If
    End Sub

    '******************************************************************
    '  Set form's labels
    '******************************************************************
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"
        mnuRooms.Text = TELLERASettings.RoomTitlePlural
        mnuSubjects.Text = TELLERASettings.SubjectTitlePlural
    End Sub

    '******************************************************************
    '  Show print menu
    '******************************************************************
    Protected Overrides Sub Print()
        ' The menu opens just below the print button's left edge, in the form's client
        ' coordinates; its items call the menu handlers above.
        ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    '******************************************************************
    '  Edit an existing unit
    '******************************************************************
    Protected Overrides Function EditItem() As Boolean
        ' A new unit object is assigned before the base call, so the base EditItem works on a
        ' fresh object rather than one left from an earlier edit; the edit form opens only when
        ' the base call returns True.
        TELLERAObject = New AcademicUnit

        If MyBase.EditItem() Then
            OpenItem(New frmUnitEdit(TELLERAObject))
        End If
    End Function

    '******************************************************************
    '  Add a unit
    '******************************************************************
    Protected Overrides Sub NewItem()
        ' This is the same domain guard as in the combo handler, so the new unit is created in a
        ' domain from the combo, whose ID is passed to the AcademicUnit constructor.
        If cboDomain.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
            cboDomain.SelectedIndex = 0
        End If

        TELLERAObject = New AcademicUnit(CInt(cboDomain.SelectedValue))
        OpenItem(New frmUnitEdit(TELLERAObject))
    End Sub

    '******************************************************************
    '  Get unit list
    '******************************************************************
    Protected Overrides Function GetListData() As DataView
        ' Units for the selected domain are fetched on every fill. The sort key must name a column
        ' of the returned view, and it orders the rows by description.
        GetListData = List.CampusUnits(CInt(cboDomain.SelectedValue), False, False)
        GetListData.Sort = "Description"
    End Function

    '******************************************************************
    '  Fill the list
    '******************************************************************
    Protected Overrides Sub FillList()
        MyBase.FillList()

        ' The header counts rows after the base fill, e.g. 12 units give the singular unit title
        ' followed by " Code (12)".
        dgvBrowse.Columns(0).HeaderText = TELLERASettings.AcademicUnitTitleSingular & " Code (" & dgvBrowse.Rows.Count & ")"
        dgvBrowse.Columns(1).HeaderText = TELLERASettings.AcademicUnitTitleSingular

        ' Auto-sizing runs only when no column layout is saved, so stored widths survive each
        ' reload.
        If Not dgvBrowse.ColumnsSaved Then
            dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvBrowse.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

        ' The base enables Delete for any list with rows; the row selected after the fill decides.
        dgvBrowse_SelectionChanged(dgvBrowse, EventArgs.Empty)
    End Sub

    '******************************************************************
    '  Handle report printing
    '******************************************************************
    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)
        Try
            ' Report and ReportDataSource must both be set before RunReport, and each menu click
            ' builds a new report object.
            Report = rpt

            Select Case strType
                Case "List"
                    ReportDataSource = ReportData.CampusUnits(CInt(cboDomain.SelectedValue))
                Case "Rooms"
                    ReportDataSource = ReportData.CampusUnitRooms(CInt(cboDomain.SelectedValue))
                Case "Subjects"
                    ReportDataSource = ReportData.CampusUnitSubjects(CInt(cboDomain.SelectedValue))
            End Select

            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The cursor is reset in Finally, so it returns to the default even when the report
            ' fails.
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

End Class
