' Lets the current user choose favorite queries in a checkbox grid and saves only the choices that
' changed. On load, each row's first cell is checked wherever its stored UserFavorite flag is set.
' OK compares each row's check with that flag and sends one stored-procedure call per difference.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmQueryPicker

  Private Sub frmQueryPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    FillForm()

  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    Close()

  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    SaveQueryList()

  End Sub

  Private Sub FillForm()

    Try

      dgvQueries.CheckBoxes = True

      dgvQueries.DataSource = List.Queries(Variables.TELLERAUser.ID)

      ' The header shows the row count, so five queries display as "Queries (5)".
      dgvQueries.Columns(1).HeaderText = "Queries (" & CStr(dgvQueries.RowCount) & ")"

      For Each row As DataGridViewRow In dgvQueries.Rows
        If CBool(row.Cells("UserFavorite").Value) Then
          row.Cells(0).Value = True
        End If
      Next

    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub SaveQueryList()

    Try

      btnOK.Focus()

      Dim dataAccess As New DataAccessComponent
      Dim sqlParameters As SqlClient.SqlParameterCollection = dataAccess.ParameterCollection()

      For Each row As DataGridViewRow In dgvQueries.Rows
        ' Nz turns an empty check cell into False, so an unchecked non-favorite row counts as
        ' unchanged.
        If row.Cells("UserFavorite").Value <> Nz(row.Cells(0).Value, False) Then
          ' One parameter collection serves every row, so it is emptied first to hold only this
          ' row's three values.
          sqlParameters.Clear()
          sqlParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
          sqlParameters.Add("@QueryID", SqlDbType.Int).Value = row.Cells("ID").Value
          sqlParameters.Add("@UserFavorite", SqlDbType.Bit).Value = row.Cells(0).Value

          dataAccess.Execute("tellera_RES_SaveUserFavoriteQueries", sqlParameters)
        End If
      Next

      ' Only a completed save closes the form with OK; Cancel leaves the result unset.
      DialogResult = DialogResult.OK

      Close()

    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

End Class
