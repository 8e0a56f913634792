''' <summary>
''' Lets the user pick a term within a campus domain and returns its ID through DomainTermID.
''' Loading fills the domain combo, preselects the user's domain and loads that domain's terms into
''' the grid. Changing the domain reloads the grid. OK or a grid double-click stores the selected
''' row's DomainTermID, sets DialogResult to OK and closes the form. Every step sends errors to the
''' shared error handler.
''' </summary>
Public Class frmTermPicker

#Region " Public Properties "

  Public ReadOnly Property DomainTermID() As Integer
    Get
      Return intDomainTermID
    End Get
  End Property

#End Region

#Region " Private Members "

  Private intDomainTermID As Integer

#End Region

#Region " Form Level Events "

  Private Sub frmTermPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    FillForm()

  End Sub

  Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated

    FillTerms()

  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    Me.Close()

  End Sub

  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTerms.DoubleClick, btnOK.Click

    SelectTerm()

  End Sub

#End Region

#Region " Private Functions "

  Private Sub FillForm()

    Try

      lblDomain.Text = Common.Globals.Variables.TELLERASettings.DomainTitleSingular & ":"

      cboDomain.DataSource = Common.List.CampusDomains(False)
      cboDomain.SelectedValue = Common.Globals.Variables.TELLERAUser.DomainID
      ' The user's security access decides whether the domain can be changed. Without it the combo
      ' stays on the user's own domain.
      cboDomain.Enabled = Common.Globals.Variables.TELLERAUser.SecurityAccess(CType(-336, Common.Constants.SecurityProcess))

      ' fill data grid
      FillTerms()

    Catch excError As Exception

      Common.Globals.Functions.ErrorHandler(excError)

    End Try

  End Sub

  Private Sub FillTerms()

    Try

      ' If no domain is selected, the first one in the list is used so the grid still gets loaded.
      If cboDomain.CheckValueSelected = Common.Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0

      ' fill data grid
      dgvTerms.DataSource = Common.List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, Common.Globals.Variables.TELLERAUser.Type, Common.Globals.Variables.TELLERAUser.AcademicType)

    Catch excError As Exception

      Common.Globals.Functions.ErrorHandler(excError)

    End Try

  End Sub

  Private Sub SelectTerm()

    Try

      If dgvTerms.RowSelected Is Nothing Then
        ' This is caught just below, so the handler shows the message, the form stays open and
        ' DomainTermID is unchanged.
        Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
      End If
      intDomainTermID = dgvTerms.RowSelected.Cells("DomainTermID").Value
      ' Callers should read DomainTermID only after an OK result. Cancel closes without setting
      ' it, so it stays zero.
      Me.DialogResult = DialogResult.OK
      Me.Close()

    Catch excError As Exception

      Common.Globals.Functions.ErrorHandler(excError)

    End Try

  End Sub

#End Region

End Class
