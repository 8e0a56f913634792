' Holds the user-facing text for save, delete, selection and date-validation failures, and shows a
' Yes/No dialog to confirm deletes. The building-closed messages are joined with
' TELLERASettings.BuildingTitleSingular once, when the shared fields are initialized, so later
' changes to that setting do not reach them. The date-locked messages are built again on each
' call.
Imports System.Windows.Forms
Public Class Messages
    ''' <summary>
    '''  End user message when a save operation fails.
    ''' </summary>
    Public Const SaveOperationFailed As String = "Changes could not be saved. Another user has made changes to this record."
    Public Const DeleteOperationFailed As String = "Delete operation failed."
    Public Const ItemNotSelected As String = "Select (highlight) an item from the list."
    Public Shared BuildingClosedMessageMultiple As String = "Some or all dates could not be selected due to " & TELLERASettings.BuildingTitleSingular & " closures."
    Public Shared BuildingClosedMessage As String = "This date may not be selected because the " & TELLERASettings.BuildingTitleSingular & " is closed."
    Public Shared ValueIsRequired As String = "Value is required."


    ''' <summary>
    ''' Passes an empty header, so the dialog shows only the question.
    ''' </summary>
    Public Shared Function VerifyDelete(ByVal strName As String) As Boolean
        Return VerifyDelete(strName, String.Empty)
    End Function

    Public Shared Function VerifyDelete(ByVal strName As String, ByVal strHeaderText As String) As Boolean
        ' A header is set off from the question by a blank line. For example, "Warning" becomes
        ' "Warning", CRLF, CRLF, then "Is it OK to delete this ...?".
        If strHeaderText <> String.Empty Then
            strHeaderText = strHeaderText & vbCrLf & vbCrLf
        End If
        ' Only a Yes answer returns True; No falls through to the end of the function, which
        ' returns the Boolean default of False.
        If MessageBox.Show(strHeaderText & "Is it OK to delete this " & strName & "?", "Verify Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' The cutoff is GetTodayOffSet minus BookingLockDays, in the user's short date format. For
    ''' example, a lock of 3 days shows the date three days before the offset today.
    ''' </summary>
    Public Shared Function DateLockedMessage() As String
        Return "This date may not be selected. Dates may not be prior to " & Format(DateAdd(DateInterval.Day, -1 * TELLERASettings.BookingLockDays, GetTodayOffSet), TELLERAUser.FormatDateShort) & "." & vbCrLf & "(This is controlled by the number of days specified in the 'Booking Lock' parameter.)"
    End Function

    ''' <summary>
    ''' Gives the same cutoff as DateLockedMessage, worded for a selection of several dates.
    ''' </summary>
    Public Shared Function DateLockedMessageMultiple() As String
        Return "Some or all dates could not be selected. Dates may not be prior to " & Format(DateAdd(DateInterval.Day, -1 * TELLERASettings.BookingLockDays, GetTodayOffSet), TELLERAUser.FormatDateShort) & "." & vbCrLf & "(This is controlled by the number of days specified in the 'Booking Lock' parameter.)"
    End Function

End Class
