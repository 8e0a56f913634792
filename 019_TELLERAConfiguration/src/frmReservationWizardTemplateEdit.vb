' Edits a reservation wizard template in a form built on a base editor. FillForm copies the
' template's properties into the controls, binds the defaults grid and fills the features and UDF
' pickers, using fresh lists when the template has none. GetFieldValues copies the control values
' back onto the template. EditValue opens a value dialog for the selected defaults row, preloads
' it according to that row's Type column, and writes the result back into the row.
' EnableNumberOfDays keeps the days field tied to the prompt-for-date checkbox.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmReservationWizardTemplateEdit

  ''' <summary>
  ''' The base form receives the template. The overrides below cast TELLERAObject to
  ''' ReservationWizardTemplate, so every cast fails unless that object is of this type.
  ''' </summary>
  Public Sub New(ByVal objTemplate As ReservationWizardTemplate)

    MyBase.New(objTemplate)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

#Region "Event procedures"

  ''' <summary>
  ''' Unchecking the box also resets the days value to 0 through EnableNumberOfDays.
  ''' </summary>
  Private Sub chkPromptForDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPromptForDate.CheckedChanged

    EnableNumberOfDays()

  End Sub

  ''' <summary>
  ''' Clicking the button and double-clicking the grid both edit the selected defaults row.
  ''' </summary>
  Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvDefaults.DoubleClick

    EditValue()

  End Sub

#End Region

#Region "Functions and Subs"

  Protected Overrides Sub FillForm()
    
    Try

      Cursor = Cursors.WaitCursor

      ' The base form fills its own fields first, and then the template-specific controls are
      ' loaded.
      MyBase.FillForm()

      txtDescription.Text = CType(TELLERAObject, ReservationWizardTemplate).Description

      chkPromptForDate.Checked = CType(TELLERAObject, ReservationWizardTemplate).PromptForDate

      numNumberOfDays.Value = CType(TELLERAObject, ReservationWizardTemplate).NumberOfDays

      chkVideoConference.Checked = CType(TELLERAObject, ReservationWizardTemplate).VideoConference

      'Load defaults
      If CType(TELLERAObject, ReservationWizardTemplate).Defaults Is Nothing Then CType(TELLERAObject, ReservationWizardTemplate).Defaults = LocalList.ReservationWizardTemplateDefaults(0)
      dgvDefaults.DataSource = CType(TELLERAObject, ReservationWizardTemplate).Defaults

      'Load features
      If CType(TELLERAObject, ReservationWizardTemplate).Features IsNot Nothing Then
        pikFeatures.Items = CType(TELLERAObject, ReservationWizardTemplate).Features
      Else
        pikFeatures.Items = List.ReservationWizardTemplateFeatures(0)
      End If

      'Load UDFs
      If CType(TELLERAObject, ReservationWizardTemplate).UDFs IsNot Nothing Then
        pikUDFs.Items = CType(TELLERAObject, ReservationWizardTemplate).UDFs
      Else
        pikUDFs.Items = List.ReservationWizardTemplateUDFs(0)
      End If

      ' This runs last, so a NumberOfDays loaded from a template whose PromptForDate is off is
      ' zeroed and its control is disabled.
      EnableNumberOfDays()

    Catch ex As Exception

      ErrorHandler(ex)

    Finally

      Cursor = Cursors.Default

    End Try

  End Sub

  Protected Overrides Sub GetFieldValues()

    MyBase.GetFieldValues()

    CType(TELLERAObject, ReservationWizardTemplate).Description = txtDescription.Text

    CType(TELLERAObject, ReservationWizardTemplate).PromptForDate = chkPromptForDate.Checked

    ' When the prompt is unchecked, this value is 0, because EnableNumberOfDays zeroes the
    ' control.
    CType(TELLERAObject, ReservationWizardTemplate).NumberOfDays = numNumberOfDays.Value

    CType(TELLERAObject, ReservationWizardTemplate).VideoConference = chkVideoConference.Checked

    'Save the picker's features back to the object.
    CType(TELLERAObject, ReservationWizardTemplate).Features = pikFeatures.Items

    'Save the picker's UDFs back to the object.
    CType(TELLERAObject, ReservationWizardTemplate).UDFs = pikUDFs.Items

  End Sub

  Private Sub EnableNumberOfDays()

    Try

      If chkPromptForDate.Checked Then
        lblNumberOfDays.Enabled = True
        numNumberOfDays.Enabled = True
      Else
        numNumberOfDays.Value = 0
        lblNumberOfDays.Enabled = False
        numNumberOfDays.Enabled = False
      End If

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

  Private Sub EditValue()

    Try

      ' This flag is set before the selection check, so the form counts as changed even when no
      ' row is selected or the dialog is cancelled.
      DataChanged = True

      If dgvDefaults.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Globals.Variables.TELLERAException)

      With dgvDefaults.RowSelected
        Dim objTempl As New frmReservationWizardTemplate_SetValue
        objTempl.FieldName = .Cells("Setting").Value
        ' The row's Type column decides both how the dialog is preloaded and which dialog property
        ' is written back after OK.
        objTempl.DataType = CType(.Cells("Type").Value, Constants.WizardTemplateDataType)

        Select Case CType(.Cells("Type").Value, Constants.WizardTemplateDataType)
          Case Constants.WizardTemplateDataType.Combobox
            ' The Field column picks the list that fills the combo box. For a field not named
            ' here, ComboBoxData is left unset.
            Select Case Nz(.Cells("Field").Value, String.Empty).ToString
              Case "SearchMethod"
                objTempl.ComboBoxData = SearchMethods()
              Case "StatusID"
                objTempl.ComboBoxData = List.Statuses(False, Globals.Variables.TELLERAUser.ID)
              Case "RoomTypeID"
                objTempl.ComboBoxData = List.RoomTypes(False, True)
              Case "EventTypeID"
                objTempl.ComboBoxData = List.EventTypes(True)
              Case "ReservationSourceID"
                objTempl.ComboBoxData = List.ReservationSources(True)
              Case "SetupTypeID"
                objTempl.ComboBoxData = List.SetupTypes(True, False, True)
            End Select
            objTempl.IDValue = .Cells("Value").Value
          Case Constants.WizardTemplateDataType.Number
            objTempl.NumberValue = Nz(.Cells("Value").Value, 0)
          Case Constants.WizardTemplateDataType.Text

            objTempl.TextValue = CType(Nz(.Cells("Value").Value, String.Empty), String)

            If Nz(.Cells("Field").Value, String.Empty).ToString = "EventName" Then
              objTempl.ShowLegend = True
            End If

          Case Constants.WizardTemplateDataType.Time
            ' An empty Value leaves the dialog's TimeValue at whatever the dialog starts with.
            If Nz(.Cells("Value").Value, String.Empty) <> String.Empty Then
              objTempl.TimeValue = .Cells("Value").Value
            End If
          Case Constants.WizardTemplateDataType.Building

            ' If the row has no view type, the Building view type is used. If it has no value, the
            ' building ID becomes -1.
            objTempl.BuildingViewType = Nz(.Cells("BuildingViewType").Value, Constants.BuildingViewType.Building)

            objTempl.BuildingID = Nz(.Cells("Value").Value, -1)

        End Select

        ' Nothing in the row changes unless the dialog returns OK.
        If objTempl.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

          Select Case CType(.Cells("Type").Value, Constants.WizardTemplateDataType)
            Case Constants.WizardTemplateDataType.Combobox
              .Cells("Value").Value = objTempl.IDValue
            Case Constants.WizardTemplateDataType.Number
              .Cells("Value").Value = objTempl.NumberValue
            Case Constants.WizardTemplateDataType.Text

              .Cells("Value").Value = objTempl.TextValue

            Case Constants.WizardTemplateDataType.Time
              ' When the returned time equals this fixed date, the cell is cleared to an empty
              ' string instead of storing a time.
              If objTempl.TimeValue <> #1/2/1900# Then
                .Cells("Value").Value = objTempl.TimeValue
              Else
                .Cells("Value").Value = String.Empty
              End If
            Case Constants.WizardTemplateDataType.Building
              .Cells("Value").Value = objTempl.BuildingID
              .Cells("BuildingViewType").Value = objTempl.BuildingViewType
              ' For buildings, the Setting text is also replaced with the dialog's FieldName.
              .Cells("Setting").Value = objTempl.FieldName
          End Select

          ' For every type, the display column shows the dialog's DisplayValue.
          .Cells("Default Value").Value = objTempl.DisplayValue

        End If

        objTempl.Dispose()
        objTempl = Nothing

      End With
    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

  ''' <summary>
  ''' Builds a two-row table of search methods. The view sorts it by Description, so "Best Fit"
  ''' comes before "Standard", and it allows no adding or deleting of rows.
  ''' </summary>
  Private Function SearchMethods() As DataView

    Dim dtbSearchMethods As New DataTable("Data")

    Dim dvwSearchMethods As New DataView

    dtbSearchMethods.Columns.Add("Description", GetType(System.String))

    dtbSearchMethods.Columns.Add("ID", GetType(System.Int32))

    ' Columns are set by position: 0 holds Description and 1 holds ID, matching the order in which
    ' they were added.
    Dim row As DataRow = dtbSearchMethods.NewRow()

    row(0) = "Standard"

    row(1) = TELLERA.Common.Constants.SearchMethod.Standard

    dtbSearchMethods.Rows.Add(row)

    row = dtbSearchMethods.NewRow()

    row(0) = "Best Fit"

    row(1) = TELLERA.Common.Constants.SearchMethod.BestFit

    dtbSearchMethods.Rows.Add(row)

    dvwSearchMethods.Table = dtbSearchMethods

    dvwSearchMethods.Sort = "Description"

    dvwSearchMethods.AllowNew = False

    dvwSearchMethods.AllowDelete = False

    Return dvwSearchMethods

  End Function

#End Region

End Class
