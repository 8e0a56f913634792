' Edits a single reservation wizard template value in a dialog. The caller sets DataType and the
' matching value property, plus ComboBoxData, ShowLegend or BuildingViewType and BuildingID where
' they apply, before the form loads. On load, FillForm reveals only the panel for that data type
' and seeds it from the stored value. OKClick copies the control's value back into the matching
' property, fills DisplayValue with readable text and closes with DialogResult.OK. Any exception
' goes to ErrorHandler instead, and the Close call is skipped.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmReservationWizardTemplate_SetValue

	Inherits Common.BaseObjects.OKCancelForm

	''' <summary>
	''' FillForm reads this once at load and OKClick reads it again, so it must be set before the
	''' form is shown.
	''' </summary>
	Private intDataType As Common.Constants.WizardTemplateDataType
	Public WriteOnly Property DataType() As Common.Constants.WizardTemplateDataType
		Set(ByVal value As Common.Constants.WizardTemplateDataType)
			intDataType = value
		End Set
	End Property

	''' <summary>
	''' Bound to cboValue, which is shown only for the CurrentBuilding data type.
	''' </summary>
	Public WriteOnly Property ComboBoxData() As DataView
		Set(ByVal value As DataView)
			cboValue.DataSource = value
		End Set
	End Property

	Public Property FieldName() As String
		Get
			Return lblField.Text
		End Get
		Set(ByVal value As String)
			lblField.Text = value
		End Set
	End Property

	''' <summary>
	''' Only the Text data type uses this, to decide whether the legend group box appears.
	''' </summary>
	Private blnShowLegend As Boolean
	Public WriteOnly Property ShowLegend() As Boolean
		Set(ByVal value As Boolean)
			blnShowLegend = value
		End Set
	End Property

	Private dteTimeFieldValue As Date
	Public Property TimeValue() As Date
		Get
			Return dteTimeFieldValue
		End Get
		Set(ByVal value As Date)
			dteTimeFieldValue = value
		End Set
	End Property

	Private strTextFieldValue As String
	Public Property TextValue() As String
		Get
			Return strTextFieldValue
		End Get
		Set(ByVal value As String)
			strTextFieldValue = value
		End Set
	End Property

	Private intNumberFieldValue As Integer
	Public Property NumberValue() As Integer
		Get
			Return intNumberFieldValue
		End Get
		Set(ByVal value As Integer)
			intNumberFieldValue = value
		End Set
	End Property

	Private intIDFieldValue As Integer
	Public Property IDValue() As Integer
		Get
			Return intIDFieldValue
		End Get
		Set(ByVal value As Integer)
			intIDFieldValue = value
		End Set
	End Property

	Private strDisplayValue As String
	''' <summary>
	''' Assigned only in OKClick. A Time left empty does not update it, so it keeps any earlier
	''' value, or Nothing.
	''' </summary>
	Public ReadOnly Property DisplayValue() As String
		Get
			Return strDisplayValue
		End Get
	End Property

	''' <summary>
	''' These two are used only for CurrentBuilding2. FillForm reads them to seed the building
	''' combo, and OKClick overwrites them with the user's choice.
	''' </summary>
	Public Property BuildingViewType() As Common.Constants.BuildingViewType
	Public Property BuildingID() As Integer

	Private Sub frmReservationWizardTemplate_SetValue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		FillForm()

	End Sub

	''' <summary>
	''' Keeps the field caption in step with whichever list type the building combo is showing.
	''' </summary>
	Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
		SetBuildingLabel()
	End Sub

	Private Sub FillForm()

		Try

			timValue.TimeFormat = TELLERAUser.FormatTime

			lblLegend.Text = "%1% = " & TELLERASettings.GroupTitleSingular & " Name"

			Select Case intDataType

				Case Common.Constants.WizardTemplateDataType.CurrentBuilding
					pnlComboBox.Visible = True
					cboValue.SelectedValue = intIDFieldValue
					cboValue.Focus()

				Case Common.Constants.WizardTemplateDataType.Number
					pnlNumber.Visible = True
					numValue.Value = intNumberFieldValue
					numValue.Focus()

				Case Common.Constants.WizardTemplateDataType.Text
					gbLegend.Visible = blnShowLegend
					pnlText.Visible = True

					txtValue.Text = strTextFieldValue

					txtValue.Focus()

				Case Common.Constants.WizardTemplateDataType.Time
					pnlTime.Visible = True

					timValue.TimeSelected = dteTimeFieldValue
					timValue.Focus()

				Case Common.Constants.WizardTemplateDataType.CurrentBuilding2
					Dim dvData As DataView

					pnlBuildingComboBox.Visible = True

					' All three lists are loaded so the combo holds each of them. Only the one
					' matching BuildingViewType becomes its data source.
					cboBuilding.Buildings = Common.List.Buildings(True, False, False, TELLERAUser.ID, True)
					cboBuilding.Areas = Common.List.Areas(TELLERAUser.ID, False)
					cboBuilding.Views = Common.List.Views(True, TELLERAUser.ID, False)

					Select Case BuildingViewType
						Case Common.Constants.BuildingViewType.Buildings
							' The view wraps a copy of the list's table, so the bound source is
							' independent of the stored list, and it keeps the list's sort and
							' filter.
							dvData = New DataView(cboBuilding.Buildings.Table.Copy)
							dvData.Sort = cboBuilding.Buildings.Sort
							dvData.RowFilter = cboBuilding.Buildings.RowFilter
							cboBuilding.DataSource = dvData
						Case Common.Constants.BuildingViewType.Areas
							dvData = New DataView(cboBuilding.Areas.Table.Copy)
							dvData.Sort = cboBuilding.Areas.Sort
							dvData.RowFilter = cboBuilding.Areas.RowFilter
							cboBuilding.DataSource = dvData
						Case Common.Constants.BuildingViewType.Views
							dvData = New DataView(cboBuilding.Views.Table.Copy)
							dvData.Sort = cboBuilding.Views.Sort
							dvData.RowFilter = cboBuilding.Views.RowFilter
							cboBuilding.DataSource = dvData
					End Select

					cboBuilding.BuildingViewType = BuildingViewType
					cboBuilding.SelectedValue = BuildingID

			End Select

		Catch Ex As Exception
			ErrorHandler(Ex)
		End Try

	End Sub

	Public Overrides Sub OKClick()

		Try

			' Moving focus off the input control lets it commit text still being typed, such as in
			' the numeric box, before its value is read.
			btnOK.Focus()

			Select Case intDataType
				Case Common.Constants.WizardTemplateDataType.CurrentBuilding
					' Throwing here sends the message to ErrorHandler and skips Close, so the
					' dialog stays open with the combo focused.
					If cboValue.CheckValueSelected() = Common.Constants.EMSIDNothing Then
						cboValue.Focus()
						Throw New Exception("Value is required.", TELLERAException)
					Else
						intIDFieldValue = cboValue.SelectedValue
						strDisplayValue = cboValue.Text
					End If
				Case Common.Constants.WizardTemplateDataType.Number
					' The numeric control's value is converted to Integer, so a fractional entry
					' such as 2.5 is rounded to 2.
					intNumberFieldValue = numValue.Value
					strDisplayValue = CStr(intNumberFieldValue)
				Case Common.Constants.WizardTemplateDataType.Text
					strTextFieldValue = txtValue.Text
					strDisplayValue = strTextFieldValue
				Case Common.Constants.WizardTemplateDataType.Time
					' Both MinValue and 1/1/1900 mean no time was chosen. It is stored as
					' 1/1/1900, and DisplayValue is left unchanged.
					If timValue.TimeSelected = Date.MinValue OrElse timValue.TimeSelected = #1/1/1900# Then
						dteTimeFieldValue = #1/1/1900#
					Else
						dteTimeFieldValue = timValue.TimeSelected
						strDisplayValue = Format(dteTimeFieldValue, TELLERAUser.FormatTime)
					End If
				Case Common.Constants.WizardTemplateDataType.CurrentBuilding2
					BuildingViewType = cboBuilding.BuildingViewType
					BuildingID = cboBuilding.SelectedValue
					strDisplayValue = cboBuilding.Text
			End Select


			DialogResult = DialogResult.OK
			Me.Close()
		Catch Ex As Exception
			ErrorHandler(Ex)
		End Try

	End Sub

	''' <summary>
	''' Overwrites the caption that FieldName set with the title for the combo's current list type.
	''' A type outside the three cases leaves the caption as it was.
	''' </summary>
	Private Sub SetBuildingLabel()

		Try


			Select Case cboBuilding.BuildingViewType
				Case Common.Constants.BuildingViewType.Buildings
					lblField.Text = TELLERASettings.BuildingTitleSingular
				Case Common.Constants.BuildingViewType.Areas
					lblField.Text = TELLERASettings.AreaTitleSingular
				Case Common.Constants.BuildingViewType.Views
					lblField.Text = "View"
			End Select

		Catch Ex As Exception
			ErrorHandler(Ex)
		End Try
	End Sub
End Class
