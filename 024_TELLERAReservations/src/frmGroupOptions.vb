' Lets the user choose how many records the group browse loads: 1000, 5000 or 10000. The form
' reads the current choice from the shared user settings when it loads, and writes the new choice
' back to those settings when OK is pressed.
Imports TELLERA.Common.Globals

Public Class frmGroupOptions

#Region " Form Events "

  Private Sub frmGroupOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    FillForm()
  End Sub

#End Region

#Region " Form Buttons "

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    SaveOptions()
  End Sub

#End Region

#Region " Private Methods "

  Private Sub FillForm()
    Try
      '
      '   Set the form title /appearance
      '
      Me.Text = Variables.TELLERASettings.GroupTitleSingular + " Options"
      '
      ' Check the radio button matching the groupbrowsenumberofrecords
      '
      Select Case Variables.TELLERAUser.GroupBrowseNumberOfRecords
        Case 1000
          rdo1000.Checked = True
        Case 5000
          rdo5000.Checked = True
        ' A stored 0 is shown as 10000. Any other value outside the three options leaves no button
        ' checked.
        Case 10000, 0
          rdo10000.Checked = True
      End Select
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' If no button is checked, the stored value is left unchanged, but the dialog still returns OK.
  ''' </summary>
  Private Sub SaveOptions()
    Try
      '
      '   Get the Max # of Groups
      '
      If rdo1000.Checked Then
        Variables.TELLERAUser.GroupBrowseNumberOfRecords = 1000
      ElseIf rdo5000.Checked Then
        Variables.TELLERAUser.GroupBrowseNumberOfRecords = 5000
      ElseIf rdo10000.Checked Then
        Variables.TELLERAUser.GroupBrowseNumberOfRecords = 10000
      End If
      '
      Me.DialogResult = DialogResult.OK
      ' DialogResult is set to OK here so the caller can tell a save apart from Cancel, which
      ' closes without setting it.
      Me.Close()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region

End Class
