''' <summary>
''' Picks one campus domain. Domain and DomainID hold the choice once OK closes the dialog; on
''' Cancel they stay empty and 0.
''' </summary>
Public Class frmDomainPicker

#Region " Public Properties "

  Public ReadOnly Property DomainID() As Integer
    Get
      Return intDomainID
    End Get
  End Property

  Public ReadOnly Property Domain() As String
    Get
      Return strDomain
    End Get
  End Property

#End Region

#Region " Private Members "

  ''' <summary>
  ''' Stays 0 until OK accepts a selection, so callers can tell a cancelled pick from a real one.
  ''' </summary>
  Private intDomainID As Integer
  ''' <summary>
  ''' Starts as an empty string rather than Nothing, so Domain is safe to concatenate after Cancel.
  ''' </summary>
  Private strDomain As String = String.Empty

#End Region

#Region " Form Level Events "

  Private Sub frmDomainPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Try

      lblDomain.Text = Common.Globals.Variables.TELLERASettings.DomainTitleSingular & ":"
      Me.Text = Common.Globals.Variables.TELLERASettings.DomainTitleSingular & " Picker"
      cboDomain.DataSource = Common.List.CampusDomains(False)
      ' Set after DataSource so the list is already bound; this preselects the signed-in user's
      ' own domain.
      cboDomain.SelectedValue = Common.Globals.Variables.TELLERAUser.DomainID

    Catch excError As Exception

      Common.Globals.Functions.ErrorHandler(excError)

    End Try

  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    ' Neither field is written here, so the caller still reads 0 and an empty string.
    Me.Close()

  End Sub

  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

    Try

      ' Checked before either field is assigned, so a rejected OK leaves both fields untouched.
      If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
        ' Thrown so ErrorHandler shows the message while the dialog stays open.
        Throw New Exception("Select a " & Common.Globals.Variables.TELLERASettings.DomainTitleSingular & " from the list.", Common.Globals.Variables.TELLERAException)
      End If
      intDomainID = CInt(cboDomain.SelectedValue)
      strDomain = cboDomain.Text
      ' Set before Close so the caller's ShowDialog returns OK.
      Me.DialogResult = DialogResult.OK
      Me.Close()

    Catch excError As Exception

      Common.Globals.Functions.ErrorHandler(excError)

    End Try

  End Sub

#End Region

End Class
