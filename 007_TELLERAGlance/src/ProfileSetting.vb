Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Glance.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.ErrorList
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' Setting as seen within one profile. Load reads the named setting's value for the profile given
''' at construction.
''' </summary>
Public Class ProfileSetting
  Inherits Setting

  Private _profileID As Integer
  Private dac As DataAccessComponent

  ''' <summary>
  ''' The profile is fixed here; every Load on this instance uses it.
  ''' </summary>
  Public Sub New(profileID As Integer)
    MyBase.New("Setting", "DRS_Profile_Edit_Settings")
    _profileID = profileID
  End Sub

  ''' <summary>
  ''' Settings are keyed by name, so the integer overload only forwards its text form.
  ''' </summary>
  Public Overrides Sub Load(setting As Integer)
    Load(setting.ToString)
  End Sub

  Public Overloads Sub Load(setting As String)
    dac = New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@ProfileID", SqlDbType.Int).Value = _profileID
    prms.Add("@Setting", SqlDbType.NVarChar).Value = setting
    Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prms)
    Columns = dtr.GetSchemaTable()

    If dtr.Read = True Then
      _Setting = dtr.Item("Setting")
      SettingDescription = dtr.Item("SettingDescription")
      ValueType = dtr.Item("ValueType")

      ' Password values are handled as in GlobalSetting. They are decrypted into both Value and
      ' ValueDisplay, and left unset when stored empty.
      If ValueType = SettingValueType.Password Then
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

  ''' <summary>
  ''' Nothing is written to the database here. Only validation runs, and a failed validation returns
  ''' False.
  ''' </summary>
  Public Overrides Function Save() As Boolean
    If Validated() = True Then
      Return True
    End If
  End Function

  ''' <summary>
  ''' Always returns False; nothing is deleted.
  ''' </summary>
  Public Overrides Function Delete(id As Integer) As Boolean
    ' The use of global settings in the profile edit settings screen is for the setting description and setting type only.
    ' No save is permitted so there is no need to delete every profile setting when a global setting is deleted.
    ' If a global setting is deleted profile setting will be deleted in the save code on the profile edit settings screen.
    ' Deleting it here on deleting the global setting could lead to a large amount of delete activity when a global setting is deleted.
  End Function

End Class
