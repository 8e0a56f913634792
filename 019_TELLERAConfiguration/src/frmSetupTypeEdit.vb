' Edit form for one SetupType. FillForm loads Description and AllowWebRequest and then attaches
' the handler for the Inactive check box, and GetFieldValues writes both fields back. Ticking
' Inactive asks the user to confirm, because inactivation clears room defaults and capacities.
' Answering No unticks the box again.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmSetupTypeEdit


#Region "   Constructor"

    Public Sub New(ByRef objSetupType As SetupType)
        MyBase.New(objSetupType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        '---End---
    End Sub


#End Region


#Region "   Implementation"


#Region "   Event Procedures"

    ''' <summary>
    ''' Runs only when the box becomes checked, so unticking Inactive happens silently. The default
    ''' button is Button2 (No), so pressing Enter declines the change.
    ''' </summary>
    Private Sub chkInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If chkInactive.Checked Then
                ' The wording depends on how many rooms use this type as their default. For
                ' example, a RoomCount of 1 gives the singular room title, and 3 gives the plural.
                If CType(TELLERAObject, SetupType).RoomCount > 0 Then
                    If MessageBox.Show("This Setup Type is the default Setup Type on " & _
                        CType(TELLERAObject, SetupType).RoomCount & " " & _
                        IIf(CType(TELLERAObject, SetupType).RoomCount = 1, Variables.TELLERASettings.RoomTitleSingular, Variables.TELLERASettings.RoomTitlePlural) & _
                        ". Inactivating this Setup Type will set the default(s) to '(none)' and will remove any defined " & _
                        Variables.TELLERASettings.RoomTitleSingular & " Capacities for this Setup Type. Is it OK to inactivate this Setup Type?", _
                        "Inactivate Setup Type", _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

                        ' Unticking raises CheckedChanged again, but Checked is now False, so the
                        ' handler does nothing on that second pass.
                        chkInactive.Checked = False

                    End If
                Else
                    ' No room uses this type as its default, so only the loss of capacities is
                    ' mentioned.
                    If MessageBox.Show("Inactivating this Setup Type will remove any defined " & Variables.TELLERASettings.RoomTitleSingular & " Capacities for this Setup Type. Is it OK to inactivate this Setup Type?", _
                       "Inactivate Setup Type", _
                       MessageBoxButtons.YesNo, _
                       MessageBoxIcon.Question, _
                       MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

                        chkInactive.Checked = False

                    End If
                End If
            End If
        Catch pException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(pException)
        End Try

    End Sub

#End Region

#Region "   Overrides"


    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            txtDescription.Text = CType(TELLERAObject, SetupType).Description
            chkAllowWebRequest.Checked = CType(TELLERAObject, SetupType).AllowWebRequest


            ' The handler is attached only after filling, so any change made to chkInactive while
            ' the form loads does not bring up the prompt.
            AddHandler chkInactive.CheckedChanged, AddressOf Me.chkInactive_CheckedChanged

        Catch pException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(pException)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        ' The base fields are gathered first, then the two SetupType fields are copied from their
        ' controls.
        MyBase.GetFieldValues()

        CType(TELLERAObject, SetupType).Description = txtDescription.Text
        CType(TELLERAObject, SetupType).AllowWebRequest = chkAllowWebRequest.Checked

    End Sub
#End Region
#End Region


End Class
