' Loads and saves one global setting row through the DRS_Setting_Edit stored procedure, with an
' edit-type parameter choosing retrieve or update. Load fills the inherited Setting properties
' from the first returned row and decrypts password values. Save writes them back, encrypting
' passwords, and treats a zero Success flag as a concurrency conflict. The dac field is created
' and disposed inside each call, so it holds nothing between calls.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.ErrorList
Imports TELLERA.Common.Globals.Variables

Public Class GlobalSetting
  Inherits Setting

  Private dac As DataAccessComponent

  Public Sub New()
    MyBase.New("Global Setting", "DRS_Setting_Edit")
  End Sub

  Public Overrides Sub Load(setting As Integer)
    Load(setting.ToString)
  End Sub

  Public Overloads Sub Load(setting As String)
    dac = New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@Setting", SqlDbType.NVarChar).Value = setting
    Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prms)
    Columns = dtr.GetSchemaTable()

    If dtr.Read = True Then
      _Setting = dtr.Item("Setting")
      SettingDescription = dtr.Item("SettingDescription")
      ValueType = dtr.Item("ValueType")

      If ValueType = Glance.Globals.SettingValueType.Password Then
        ' Nz turns DBNull into an empty string, so Decrypt runs only on a stored non-empty
        ' password; otherwise Value and ValueDisplay keep their earlier values. The decrypted
        ' password fills ValueDisplay as well, and the stored ValueDisplay column is not read.
        If TELLERA.Common.Globals.Functions.Nz(dtr.Item("Value"), String.Empty) <> String.Empty Then
          Value = Common.Functions.Decrypt(dtr.Item("Value"))
          ValueDisplay = Common.Functions.Decrypt(dtr.Item("Value"))
        End If
      Else
        Value = TELLERA.Common.Globals.Functions.Nz(dtr.Item("Value"), String.Empty)
        ValueDisplay = TELLERA.Common.Globals.Functions.Nz(dtr.Item("ValueDisplay"), String.Empty)
      End If
      ValueDescription = TELLERA.Common.Globals.Functions.Nz(dtr.Item("ValueDescription"), String.Empty)
      ComboBoxValues = TELLERA.Common.Globals.Functions.Nz(dtr.Item("ComboBoxValues"), String.Empty)
    End If
    dtr.Close()
    dac.Dispose()
    dac = Nothing
    prms = Nothing
    dtr = Nothing
  End Sub

  Public Overrides Function Save() As Boolean
    dac = New DataAccessComponent(True)
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

    If Validated() = True Then
      prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Update
      prms.Add("@Setting", SqlDbType.NVarChar).Value = _Setting
      ' Passwords are written encrypted to both columns, matching Load. An empty password is
      ' stored as an unencrypted empty string, so Load's empty check skips Decrypt.
      If ValueType = Glance.Globals.SettingValueType.Password Then
        If Value <> String.Empty Then
          prms.Add("@Value", SqlDbType.NVarChar).Value = Common.Functions.Encrypt(Me.Value)
          prms.Add("@ValueDisplay", SqlDbType.NVarChar).Value = Common.Functions.Encrypt(Me.Value)
        Else
          prms.Add("@Value", SqlDbType.NVarChar).Value = String.Empty
          prms.Add("@ValueDisplay", SqlDbType.NVarChar).Value = String.Empty
        End If
      Else
        prms.Add("@Value", SqlDbType.NVarChar).Value = Me.Value
        prms.Add("@ValueDisplay", SqlDbType.NVarChar).Value = Me.ValueDisplay
      End If

      Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prms)
      Dim intResult As Integer
      ' If no row comes back, intResult stays 0 and the save below is reported as a conflict.
      If dtr.Read() = True Then
        intResult = dtr.Item("Success")
        dtr.Close()
      End If
      dac.Dispose()
      dac = Nothing
      prms = Nothing
      dtr = Nothing

      If intResult = 0 Then
        Invalid = True
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
      End If

      Return True
    End If
    ' This is reached only when validation fails, and the function then returns its default of
    ' False.
    dac.Dispose()
    dac = Nothing
  End Function

  ''' <summary>
  ''' With no body, this returns False without calling the database.
  ''' </summary>
  Public Overrides Function Delete(id As Integer) As Boolean
    ' Deletes are not permitted on global settings.
  End Function

End Class
