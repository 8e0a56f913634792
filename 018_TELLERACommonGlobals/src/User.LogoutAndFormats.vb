Imports TELLERA.Common.Globals.Variables
Imports Microsoft.Win32

Partial Public Class User
    Implements IDisposable

#Region "Private Variables"

#End Region

#Region "Public Methods"

    Public Sub SetDateTimeFormats()
        ' Set the persistent date formats
        '********************************************************************************
        ' Long Date
        stcUser.FormatDateLong = System.Globalization.DateTimeFormatInfo.CurrentInfo.LongDatePattern
        ' Short Date
        stcUser.FormatDateShort = System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        ' "ddd" adds the abbreviated day name, so "M/d/yyyy" becomes "M/d/yyyy ddd".
        stcUser.FormatDateShortPlusDay = stcUser.FormatDateShort & " ddd"

        ' Military time
        stcUser.MilitaryTime = InStr(System.Globalization.DateTimeFormatInfo.CurrentInfo.LongTimePattern, "H") <> 0

        If stcUser.MilitaryTime Then
            ' Seconds are dropped, so "HH:mm:ss" becomes "HH:mm".
            stcUser.FormatTime = System.Globalization.DateTimeFormatInfo.CurrentInfo.LongTimePattern.Replace(":ss", String.Empty)
        Else
            stcUser.FormatTime = System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortTimePattern
        End If

        stcUser.FormatDateTimeFull = stcUser.FormatDateLong & " " & stcUser.FormatTime
        stcUser.FormatDateTimeShort = stcUser.FormatDateShort & " " & stcUser.FormatTime

        ' Numbers
        Dim strDigit As String = System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyGroupSeparator

        ' Look for an odd character [Chr(160)] appearing as a currency group separator and replace it
        ' with a space.
        If strDigit = Chr(160) Then
            ' Chr(160) is a non-breaking space; a plain space is used in its place.
            strDigit = " "
        End If

        ' Look for the period [.] appearing as a currency group separator and replace it
        ' with a comma.
        If strDigit = "." Then
            ' The fraction separator is fixed as ".", so a "." group separator would make both
            ' separators the same character.
            strDigit = ","
        End If

        Dim strFraction As String = "."

        ' The fraction separator is always "." here, so a "," group separator gives
        ' "###,###,###,##0.00", and 1234567.5 displays as "1,234,567.50".
        NumberFormat = "###" & strDigit & "###" & strDigit & "###" & strDigit & "##0" & strFraction & "00"

    End Sub

    Public Sub Logout()
        '************************************************************************************
        ' Logout of application:
        '   Close objects
        '   Save user options
        '************************************************************************************
        tmrTimer.Enabled = False
        SavePreferences()

        ' Remove Windows registry entries
        Dim objRegistryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)

        Dim dac As DataAccessComponent = Nothing
        Try
        dac = New DataAccessComponent
        dac.Execute("DELETE FROM sTask WHERE ID = " & TELLERAUser.TaskID)

        ' The key may not exist; TaskID is reset only when it does.
        If objRegistryKey IsNot Nothing Then
            objRegistryKey.SetValue("TaskID", 0)
        End If

        DataAccessComponent.ClearDashboardItems()

        ' Delete any temporary files
        ' (Files should have been previously copied to the temp directory for viewing)
        Try
            For Each tempFile As String In TempFilesToBeDeleted

                If My.Computer.FileSystem.FileExists(tempFile) Then
                    ' Each file has its own Try, so one locked file does not stop the rest from
                    ' being deleted.
                    Try
                        My.Computer.FileSystem.DeleteFile(tempFile)
                    Catch ex As Exception
                        ' If the file will not delete, it may still be in use;
                        ' continue to attempt the delete on exit.
                    End Try
                End If
            Next
        Catch ex As Exception
            ' Don't blow it if it didn't delete
        End Try

        Finally
            If dac IsNot Nothing Then dac.Dispose()
            If objRegistryKey IsNot Nothing Then objRegistryKey.Close()
        End Try
        dac = Nothing
        objRegistryKey = Nothing

    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Booleans are stored as "1" or "0".
    ''' </summary>
    Private Sub AddPreference(ByRef dtb As DataTable, ByVal strOptionName As String,
                              ByVal blnOptionValue As Boolean)
        Dim strOptionValue As String

        If blnOptionValue = True Then
            strOptionValue = "1"
        Else
            strOptionValue = "0"
        End If

        AddPreference(dtb, strOptionName, strOptionValue)

    End Sub

    Private Sub AddPreference(ByRef dtb As DataTable, ByVal strOptionName As String,
                              ByVal intOptionValue As Integer)
        Dim strOptionValue As String = intOptionValue.ToString

        AddPreference(dtb, strOptionName, strOptionValue)

    End Sub

    Private Sub AddPreference(ByRef dtb As DataTable, ByVal strOptionName As String,
                              ByVal strOptionValue As String)

        AddPreference(dtb, strOptionName, strOptionValue, String.Empty)

    End Sub

    ''' <summary>
    ''' Every call adds a new row with no check for the option name, so repeated names give repeated
    ''' rows.
    ''' </summary>
    Private Sub AddPreference(ByRef dtb As DataTable, ByVal strOptionName As String,
                              ByVal strOptionValue As String, ByVal strOptionMemoValue As String)
        Dim dtr As DataRow = dtb.NewRow

        dtr("UserID") = stcUser.ID.ToString
        dtr("OptionName") = strOptionName
        dtr("OptionValue") = Nz(strOptionValue, String.Empty)
        ' An empty memo value leaves OptionMemoValue unset.
        If strOptionMemoValue <> String.Empty Then
            dtr("OptionMemoValue") = Nz(strOptionMemoValue, String.Empty)
        End If

        dtb.Rows.Add(dtr)

    End Sub

#End Region

End Class
