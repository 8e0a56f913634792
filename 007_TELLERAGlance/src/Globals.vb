Imports TELLERA.Common.Globals.ErrorList

Public Class Globals

  Public Shared Version As String = "2.0.0.3"

  'Add any new custom process to the end or deleted custom process will jack with pre-existing custom processes
  Public Enum CustomProcess
    ''' <summary>
    ''' Numbering is positional from 1000000, so Profiles to DeregisterDevice are 1000000 to
    ''' 1000003.
    ''' </summary>
    Profiles = 1000000
    Settings
    RefreshAllUnits
    DeregisterDevice
  End Enum

  Public Enum SettingValueType
    Text
    Number
    [Date]
    Time
    YesNo
    ''' <summary>
    ''' Numbering skips 5: Text to YesNo are 0 to 4, ComboBox to Password are 6 to 9. ValueType
    ''' values read from the database are compared against these numbers.
    ''' </summary>
    ComboBox = 6
    Search
    Color
    Password
  End Enum

  ''' <summary>
  ''' Values outside the enum return an empty string rather than raising an error.
  ''' </summary>
  Public Shared Function GetCustomProcess(ByVal intProcess As CustomProcess) As String
    Select Case intProcess
      Case CustomProcess.Profiles
        Return "Profiles"
      Case CustomProcess.Settings
        Return "Global Settings"
      Case CustomProcess.RefreshAllUnits
        Return "Refresh All Units"
      Case CustomProcess.DeregisterDevice
        Return "Deregister Device"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class
