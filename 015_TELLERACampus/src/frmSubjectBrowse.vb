' Browse form that lists the subjects of the domain chosen in cboDomain. SetObjects picks the
' starting domain from the current user's type and IDs, and can lock the domain choice. Committing
' a domain calls FillList, whose rows come from GetListData (that domain's subjects sorted by
' SubjectCode); FillList then puts the row count in the first column header. EditItem builds a
' Subject for the selected domain and opens it in frmSubjectEdit when the base EditItem returns
' True. Print, Delete and New are hidden, and Edit moves up into New's slot.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmSubjectBrowse

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
    Try
      ' A domain value that CheckValueSelected reports as EMSIDNothing falls back to the first
      ' entry before the list is refilled.
      If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
        cboDomain.SelectedIndex = 0
      End If
      Call FillList()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Protected Overrides Sub SetObjects()

    MyBase.SetObjects()

    Me.TELLERAObject = New Subject
    Me.Project = BrowseProject.Subjects
    Me.ListType = TELLERASettings.SubjectTitlePlural
    Me.HideViewOptions = True

    cboDomain.DataSource = List.CampusDomains(True)

    ' Developers start on their default domain. Other users start on their own domain, or on the
    ' first entry when their DomainID is 0.
    If TELLERAUser.Type = UserType.Developer Then
      cboDomain.SelectedValue = TELLERAUser.DefaultDomainID
    Else
      If TELLERAUser.DomainID <> 0 Then
        cboDomain.SelectedValue = TELLERAUser.DomainID
        If TELLERAUser.AcademicUnitID <> 0 Then
          ' A user tied to an academic unit who lacks this access cannot switch domains.
          If Not TELLERAUser.SecurityAccess(SecurityProcess.TELLERACampusMaintainAcademicUnitsOutsideOfUsersAcademicUnit) Then
            Me.lblDomain.Enabled = False
            Me.cboDomain.Enabled = False
          End If
        End If
      Else
        cboDomain.SelectedIndex = 0
      End If
    End If

  End Sub

  Protected Overrides Sub SetLabels()

    MyBase.SetLabels()

    Me.lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"

  End Sub

  Protected Overrides Function EditItem() As Boolean

    ' The new Subject takes the currently selected domain ID.
    Me.TELLERAObject = New Subject(CInt(cboDomain.SelectedValue))

    If MyBase.EditItem Then

      Me.OpenItem(New frmSubjectEdit(CType(Me.TELLERAObject, Subject)))

    End If

  End Function

  Protected Overrides Function GetListData() As System.Data.DataView

    GetListData = List.CampusSubjects(CInt(cboDomain.SelectedValue), False, False)
    GetListData.Sort = "SubjectCode"

  End Function

  Protected Overrides Sub FillList()

    ' The header is built after the base fill, so the count is the grid's row count at that point.
    ' For example, with a singular title of "Subject" and 12 rows, it reads "Subject Code (12)".
    MyBase.FillList()

    'update column headers with item counts appended
    Me.dgvBrowse.Columns(0).HeaderText = TELLERASettings.SubjectTitleSingular & " Code (" & Me.dgvBrowse.Rows.Count & ")"
    Me.dgvBrowse.Columns(1).HeaderText = TELLERASettings.SubjectTitleSingular

    ' Columns are auto-sized only when no saved column layout exists, so saved widths are kept.
    If Me.dgvBrowse.ColumnsSaved = False Then
      Me.dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
      Me.dgvBrowse.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
    End If

  End Sub

  Protected Overrides Sub AlignControls()

    MyBase.AlignControls()

    Me.btnPrint.Visible = False
    Me.btnDelete.Visible = False
    Me.btnNew.Visible = False
    Me.btnEdit.Top = Me.btnNew.Top

  End Sub

End Class
