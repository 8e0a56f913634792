' A modal picker dialog that lists scenarios for a domain and term and returns the chosen one's ID
' to the caller. On load it fills the domain combo, then the term combo, from the user's defaults,
' and then fills the grid. Changing the domain reloads the terms and then the grid, while changing
' the term reloads only the grid. A button click or a double-click on the grid stores the
' highlighted row's ID and closes the form with DialogResult OK. Failures in loading or selecting
' go to Globals.Functions.ErrorHandler instead of propagating.
Imports TELLERA.Common

Public Class frmScenarioImport

#Region " Properties "

  ''' <summary>
  ''' Stays zero until SelectScenario runs, so it only holds a real ID when the dialog closes with
  ''' OK.
  ''' </summary>
  Private _ScenarioID As Integer
  Public Property ScenarioID() As Integer
    Get
      Return _ScenarioID
    End Get
    Set(ByVal Value As Integer)
      _ScenarioID = Value
    End Set
  End Property

#End Region

#Region " Control Events "

  Private Sub frmScenarioImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    FillForm()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub

  Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click, dgvScenarios.DoubleClick
    SelectScenario()
  End Sub

  Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
    Try
      ' The current term ID is kept so the same term stays selected if it exists in the new
      ' domain's list. If it does not, FillList falls back to the first term.
      Dim DomainTermID As Integer = CInt(cboTerm.SelectedValue)
      cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, Globals.Variables.TELLERAUser.Type, Globals.Variables.TELLERAUser.AcademicType)
      cboTerm.SelectedValue = DomainTermID
      FillList()
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated
    FillList()
  End Sub

#End Region

#Region " Methods "

  Private Sub FillForm()
    Try
      Me.Text = "Import " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Assignments"
      lblDomain.Text = Globals.Variables.TELLERASettings.DomainTitleSingular & ":"

      cboDomain.DataSource = List.CampusDomains(False)
      ' Domain-type users start on their default domain and others on their own domain. If that ID
      ' is not in the list, the first entry is used.
      If Globals.Variables.TELLERAUser.Type = Constants.UserType.Domain Then
        cboDomain.SelectedValue = Globals.Variables.TELLERAUser.DefaultDomainID
      Else
        cboDomain.SelectedValue = Globals.Variables.TELLERAUser.DomainID
      End If

      If cboDomain.CheckValueSelected() = Constants.EMSIDNothing Then
        cboDomain.SelectedIndex = 0
      End If

      cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, Globals.Variables.TELLERAUser.Type, Globals.Variables.TELLERAUser.AcademicType)
      ' Scans the term rows for the user's default DomainTermID and stops at the first match. With
      ' no match, the index-0 fallback below applies.
      For Each _datarowview As System.Data.DataRowView In CType(cboTerm.DataSource, System.Data.DataView)
        If _datarowview("DomainTermID") = Globals.Variables.TELLERAUser.DefaultDomainTermID Then
          cboTerm.SelectedItem = _datarowview
          Exit For
        End If
      Next
      If cboTerm.CheckValueSelected() = Constants.EMSIDNothing Then
        cboTerm.SelectedIndex = 0
      End If

      ' Allow the user to change the selected domain, if necessary.
      If Globals.Variables.TELLERAUser.Type <> Constants.UserType.Domain AndAlso Not Globals.Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.Room_Assign) Then
        ' The domain is locked only for non-Domain users who lack Room_Assign access.
        lblDomain.Enabled = False
        cboDomain.Enabled = False
      End If

      Me.FillList()
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub SelectScenario()
    Try
      ' The prompt is raised as an exception so ErrorHandler shows it. The form stays open and
      ' ScenarioID is unchanged.
      If Me.dgvScenarios.RowSelected Is Nothing Then
        Throw New Exception("Select (highlight) an item from the list.", Globals.Variables.TELLERAException)
      Else
        Me.ScenarioID = CInt(dgvScenarios.RowSelected.Cells("ID").Value)
        ' Setting OK before Close lets the caller tell a selection apart from Cancel, which closes
        ' without setting a result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
      End If
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub FillList()
    Try
      Me.Cursor = Cursors.WaitCursor
      ' Ensures a term is selected, so GetScenarios always sends a DomainTermID.
      If cboTerm.CheckValueSelected() = Constants.EMSIDNothing Then
        cboTerm.SelectedIndex = 0
      End If

      dgvScenarios.DataSource = GetScenarios()
      ' The header shows the row count, so 12 rows gives "Scenario (12)".
      dgvScenarios.Columns(0).HeaderText = "Scenario (" & dgvScenarios.Rows.Count & ")"
      ' The first column is auto-sized only when more than one column is visible and ColumnsSaved
      ' is false.
      If dgvScenarios.ColumnsVisible > 1 AndAlso Not dgvScenarios.ColumnsSaved Then
        dgvScenarios.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
      End If

    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    Finally
      ' The cursor is restored even when loading fails.
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  Private Function GetScenarios() As System.Data.DataView
    Const procName As String = "tellera_CAM_List_Scenarios"
    Dim _da As New Common.DataAccessComponent

    Dim _params As System.Data.SqlClient.SqlParameterCollection
    _params = _da.ParameterCollection()
    _params.Add("@DomainTermID", SqlDbType.Int).Value = cboTerm.SelectedValue

    ' Keeps only rows whose ID is above zero.
    Dim _where As String = "ID > 0"

    Dim dv As DataView = Nothing
    Try
      dv = _da.Retrieve(procName, "Description", _where, _params)
    Finally
      ' The component is disposed even if Retrieve throws. That exception then reaches FillList's
      ' handler.
      _da.Dispose()
    End Try
    _params = Nothing
    Return dv

  End Function

#End Region

End Class
