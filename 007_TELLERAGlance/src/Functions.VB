Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class Functions
  Inherits TELLERA.Common.Globals.Functions

  Public Shared Sub SetDisplayValues(dgv As Common.Controls.DataGridView)
    Try
      For Each dgvRow As DataGridViewRow In dgv.Rows
        Dim valueType As Globals.SettingValueType = dgvRow.Cells("ValueType").Value
        If valueType = Globals.SettingValueType.Color Then
          If dgvRow.Cells("Value").Value <> String.Empty Then
            dgvRow.Cells("Value").Style.BackColor = Color.FromArgb(dgvRow.Cells("Value").Value)
            dgvRow.Cells("Value").Value = String.Empty
          End If
        End If
      Next
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Public Shared Function GetProfiles(ByVal showActive As Boolean, ByVal showInactive As Boolean) As DataView
    Dim dac As New DataAccessComponent
    Dim filter As String = String.Empty

    If showActive = False Then
      If filter = String.Empty Then
        filter = "Active <> 1"
      Else
        filter &= " AND Active <> 1"
      End If
    End If

    If showInactive = False Then
      If filter = String.Empty Then
        filter = "Active <> 0"
      Else
        filter &= " AND Active <> 0"
      End If
    End If

    Dim dv As DataView = dac.Retrieve("DRS_List_Profiles", "Description", filter)

    dac.Dispose()
    Return dv
  End Function

End Class
