' Shows a modal dialog for one browse filter criterion. The caller passes a BrowseField, may seed
' the operator, values and flags through the write-only properties, and reads Operator, Value1,
' Value2, ValueDescription, DateAndTime and SaveFilter after the dialog closes with OK. On Load,
' FillForm picks the input panel that matches the field's data type, fills the lists, restores
' seeded values and calls SetFilterPanels, which shows or disables inputs according to the chosen
' operator. OK runs SetFilter, which validates the inputs, converts them into the output fields
' (dates and times become formatted strings) and closes with DialogResult.OK. Each validation
' failure throws into SetFilter's own Catch, so the form stays open. Helper pickers for groups,
' rooms, billing references and PO numbers write their choice into txtSearch and intSearchID, and
' SetFilter reads those later.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data
Imports TELLERA.Configuration

Partial Public Class frmBrowseFilter
	Inherits GenericForm

	''' <summary>
	''' The field being filtered. Its FieldType decides which input panel is used, and its Field
	''' decides which lists and helper pickers apply.
	''' </summary>
	Private objBrowseField As BrowseField
	''' <summary>
	''' ID picked through the group or room pickers, or read from cboValue1 when group auto-fill is
	''' on. SetFilter returns it as Value1 for search fields other than billing reference.
	''' </summary>
	Private intSearchID As Integer
	''' <summary>
	''' Holds the seeded operator before Load and the committed one after OK. None at Load means the
	''' field's own default operator is used.
	''' </summary>
	Private intOperator As BrowseOperator
	''' <summary>
	''' objValue1 and objValue2 are both inputs (InitialValue1/2) and outputs (Value1/2). When the
	''' operator is IsSet or IsNotSet, SetFilter skips conversion, so callers read back the seeded
	''' values.
	''' </summary>
	Private objValue1 As Object
	Private objValue2 As Object
	''' <summary>
	''' Assigned only for list, parent/child and ID-based search fields. Other field types leave
	''' whatever it already held.
	''' </summary>
	Private strValueDescription As String
	''' <summary>
	''' Copy of the Show Times box taken on OK, and only for DateTime fields. It tells the caller
	''' whether Value1/2 were formatted as date-time or as date only.
	''' </summary>
	Private blnDateAndTime As Boolean
	''' <summary>
	''' FillForm reads this once to show or hide chkSaveFilter, so it must be set before the form
	''' loads.
	''' </summary>
	Private blnUseSaveFilter As Boolean
	''' <summary>
	''' Read only in FillForm to choose the lblAnd notice for room fields, so it must be set before
	''' Load.
	''' </summary>
	Private blnIncludeComboRoomComponents As Boolean

	''' <summary>
	''' Only the field is stored here. All setup waits for Load so that values given through the
	''' write-only properties after construction are in place when FillForm runs.
	''' </summary>
	Public Sub New(ByVal objField As BrowseField)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		objBrowseField = objField

	End Sub

	Public ReadOnly Property [Operator]() As BrowseOperator
		Get
			Return intOperator
		End Get
	End Property
	
	Public ReadOnly Property Value1() As Object
		Get
			Return objValue1
		End Get
	End Property
	
	Public ReadOnly Property Value2() As Object
		Get
			Return objValue2
		End Get
	End Property
	
	Public ReadOnly Property ValueDescription() As String
		Get
			Return strValueDescription
		End Get
	End Property
	
	Public ReadOnly Property DateAndTime() As Boolean
		Get
			Return blnDateAndTime
		End Get
	End Property
	
	''' <summary>
	''' Reads the checkbox directly. No copy is stored, so this reflects the box's current state.
	''' </summary>
	Public ReadOnly Property SaveFilter() As Boolean
		Get
			Return chkSaveFilter.Checked
		End Get
	End Property
	
	Public WriteOnly Property UseSaveFilter() As Boolean
		Set(ByVal Value As Boolean)
			blnUseSaveFilter = Value
		End Set
	End Property
	
	Public WriteOnly Property IncludeComboRoomComponents() As Boolean
		Set(ByVal Value As Boolean)
			blnIncludeComboRoomComponents = Value
		End Set
	End Property
	
	Public WriteOnly Property InitialValue1() As Object
		Set(ByVal Value As Object)
			objValue1 = Value
		End Set
	End Property
	
	Public WriteOnly Property InitialValue2() As Object
		Set(ByVal Value As Object)
			objValue2 = Value
		End Set
	End Property
	
	Public WriteOnly Property InitialOperator() As BrowseOperator
		Set(ByVal Value As BrowseOperator)
			intOperator = Value
		End Set
	End Property
	
	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Both committing a parent and validating its value reload the child list, so a parent entered
	''' by typing also refreshes the children.
	''' </summary>
	Private Sub cboParent_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles cboParent.SelectionChangeCommitted, cboParent.SelectedValueValidated
		
		SetChildComboBox()
		
	End Sub
	
	Private Sub chkShowTimes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles chkShowTimes.CheckedChanged
		
		SetTimeFields()
		
	End Sub

	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
		
		SetFilter()
		
	End Sub

	Private Sub frmBrowseFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		FillForm()
		
	End Sub

	''' <summary>
	''' Changing the operator lays out the panels again. For example, picking Between reveals the
	''' second-value input, and IsSet disables all inputs.
	''' </summary>
	Private Sub cboOperator_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles cboOperator.SelectionChangeCommitted, cboOperator.SelectedValueValidated
		
		SetFilterPanels()
		
	End Sub
	
	''' <summary>
	''' Dispatches to the picker that matches the field; any other field does nothing. The pickers
	''' fill txtSearch and intSearchID, which SetFilter reads.
	''' </summary>
	Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles btnSearch.Click
		
		Try
			
			Select Case objBrowseField.Field
				Case BrowseFieldType.ReservationAccount, BrowseFieldType.EndUserAccount
					Call GetGroup()
				Case BrowseFieldType.BillingReference
					Call GetBillingReference()
				Case BrowseFieldType.PONumber
					Call GetPONumber()
				Case BrowseFieldType.ReservationRooms
					Call GetRoom(RoomDisplay.Name)
				Case BrowseFieldType.ComboRoomComponents
					Call GetRoom(RoomDisplay.ComboComponents)
			End Select
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
	End Sub
	
	''' <summary>
	''' Serves the list panel rather than the search box. It reloads the full list and then selects
	''' the picked group by ID so the combo shows it.
	''' </summary>
	Private Sub btnGroupSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles btnGroupSearch.Click
		Dim objBrowse As frmGroupBrowse
		
		Try
			
			objBrowse = New frmGroupBrowse
			
			' Any result other than Cancel is taken as a pick.
			If objBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
				
				intSearchID = objBrowse.GroupID
				cboValue1.DataSource = objBrowseField.GetListData()
				cboValue1.SelectNothingFlag = False
				cboValue1.DisplayMember = "Description"
				cboValue1.ValueMember = "ID"
				cboValue1.SelectedValue = intSearchID
				
			End If
			
			objBrowse.Dispose()
			objBrowse = Nothing
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Order matters here. The operator list is bound before intOperator is selected, every panel
	''' is configured before SetFilterPanels reads the operator, and the list selection is applied
	''' only after that.
	''' </summary>
	Private Sub FillForm()
		Dim pnlValue As Panel = Nothing
		Dim ctlFocus As Control = Nothing
		
		Try
			
			Me.Text = Me.Text & " - " & objBrowseField.FieldName
			
			calDateValue1.DateFormat = TELLERAUser.FormatDateShort
			calDateValue2.DateFormat = TELLERAUser.FormatDateShort
			calDateTimeValue1.DateFormat = TELLERAUser.FormatDateShort
			calDateTimeValue2.DateFormat = TELLERAUser.FormatDateShort
			timDateTimeValue1.TimeFormat = TELLERAUser.FormatTime
			timDateTimeValue2.TimeFormat = TELLERAUser.FormatTime
			timTimeValue1.TimeFormat = TELLERAUser.FormatTime
			timTimeValue2.TimeFormat = TELLERAUser.FormatTime
			
			cboOperator.DataSource = objBrowseField.GetOperators()
			cboOperator.DisplayMember = "Description"
			cboOperator.ValueMember = "ID"
			
			' Example: a caller that seeds nothing gets objBrowseField.Operator preselected.
			If intOperator = BrowseOperator.None Then
				
				intOperator = objBrowseField.Operator
				
			End If
			
			Select Case objBrowseField.FieldType
				
				Case BrowseField.FieldDataType.List
					
					pnlValue = pnlComboValue1
					ctlFocus = cboValue1
					
					cboValue1.DataSource = objBrowseField.GetListData()
					cboValue1.DisplayMember = "Description"
					cboValue1.ValueMember = "ID"
					
					Select Case objBrowseField.Field
						' btnGroupSearch is shown only for these field values, and it feeds the
						' list through btnGroupSearch_Click.
						Case BrowseFieldType.ReservationAccount, BrowseFieldType.EndUserAccount, 5900
							btnGroupSearch.Visible = True
					End Select
					
				Case BrowseField.FieldDataType.Date
					
					pnlValue = pnlDateValue1
					ctlFocus = calDateValue1
					
					' Seeded values are applied only when present; otherwise the control keeps its
					' designer default.
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						calDateValue1.DateSelected = CType(objValue1, Date)
						
					End If
					
					If Nz(objValue2, Nothing) IsNot Nothing Then
						
						calDateValue2.DateSelected = CType(objValue2, Date)
						
					End If
					
				Case BrowseField.FieldDataType.DateTime
					
					pnlValue = pnlDateTimeValue1
					ctlFocus = calDateTimeValue1
					chkShowTimes.Visible = True
					
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						' The calendar takes the date part only, and the time is loaded separately
						' below.
						calDateTimeValue1.DateSelected = TELLERA.Common.Functions.DateOnly(CType(objValue1, Date))
						
						' Any time of day other than midnight, such as 00:30, checks Show Times
						' and loads the time part.
						If CType(objValue1, Date).TimeOfDay <> TimeSpan.Zero Then
							
							chkShowTimes.Checked = True
							timDateTimeValue1.TimeSelected = TELLERA.Common.Globals.Functions.TimeOnly(CType(objValue1, Date))
							
						End If
						
					End If
					
					If Nz(objValue2, Nothing) IsNot Nothing Then
						
						calDateTimeValue2.DateSelected = TELLERA.Common.Functions.DateOnly(CType(objValue2, Date))
						
						If CType(objValue2, Date).TimeOfDay <> TimeSpan.Zero Then
							
							chkShowTimes.Checked = True
							timDateTimeValue2.TimeSelected = TELLERA.Common.Globals.Functions.TimeOnly(CType(objValue2, Date))
							
						End If
						
					End If
					
				' The three numeric kinds share one panel and differ only in formatting. ID fields
				' get 0 decimals, other numerics get 2, percents get 4, and money keeps the
				' designer setting.
				Case BrowseField.FieldDataType.Numeric, BrowseField.FieldDataType.Money, BrowseField.FieldDataType.Percent
					
					pnlValue = pnlNumericValue1
					ctlFocus = txtValueNumeric1
					
					Select Case objBrowseField.FieldType
						
						Case BrowseField.FieldDataType.Numeric
							
							txtValueNumeric1.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
							txtValueNumeric2.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
							
							If objBrowseField.IsIDField Then
								
								txtValueNumeric1.DecimalPlaces = 0
								txtValueNumeric2.DecimalPlaces = 0
								
							Else
								
								txtValueNumeric1.DecimalPlaces = 2
								txtValueNumeric2.DecimalPlaces = 2
								
							End If
							
						Case BrowseField.FieldDataType.Money
							
							txtValueNumeric1.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
							txtValueNumeric2.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
							
						Case BrowseField.FieldDataType.Percent
							
							txtValueNumeric1.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
							txtValueNumeric1.DecimalPlaces = 4
							txtValueNumeric2.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
							txtValueNumeric2.DecimalPlaces = 4
							
					End Select
					
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						' A seeded numeric value must convert to Double, or the cast throws into
						' the Catch.
						txtValueNumeric1.Value = CType(objValue1, Double)
						
					End If
					
					If Nz(objValue2, Nothing) IsNot Nothing Then
						
						txtValueNumeric2.Value = CType(objValue2, Double)
						
					End If
					
				' The parent source depends on the field. RoomAttributes and ReservationResources
				' get no parent source here. The child panel is always shown, and its items load
				' once a parent is chosen.
				Case BrowseField.FieldDataType.ParentChildComboBox
					
					pnlValue = pnlParentComboBox
					ctlFocus = cboParent
					
					Select Case objBrowseField.Field
						
						Case BrowseFieldType.RoomFeatureCategory, BrowseFieldType.ReservationAttributeCategory
							
							' The two Categories calls differ only in their third argument, True
							' here and False for the department fields.
							cboParent.DataSource = Common.List.Categories(True, True, True, False, False, False, False)
							
						Case BrowseFieldType.DepartmentRoomFeatures, BrowseFieldType.DepartmentAttributes
							
							cboParent.DataSource = Common.List.Categories(True, True, False, False, False, False, False)
							
						Case BrowseFieldType.ResourceGroupResources
							
							cboParent.DataSource = Common.List.ResourceGroups(-1)
							
						Case BrowseFieldType.RoomAttributes
							
						Case BrowseFieldType.ReservationResources
							
					End Select
					
					cboParent.DisplayMember = "Description"
					cboParent.ValueMember = "ID"
					
					pnlChildComboBox.Visible = True
					
				' Only the text is restored for search fields; intSearchID keeps its current
				' value.
				Case BrowseField.FieldDataType.Search
					
					pnlValue = pnlSearch
					ctlFocus = btnSearch
					
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						txtSearch.Text = CType(objValue1, String)
						
					End If
					
				Case BrowseField.FieldDataType.Text
					
					pnlValue = pnlTextValue1
					ctlFocus = txtValue1
					
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						txtValue1.Text = CType(objValue1, String)
						
					End If
					
					If Nz(objValue2, Nothing) IsNot Nothing Then
						
						txtValue2.Text = CType(objValue2, String)
						
					End If
					
				Case BrowseField.FieldDataType.Time
					
					pnlValue = pnlTimeValue1
					ctlFocus = timTimeValue1
					
					If Nz(objValue1, Nothing) IsNot Nothing Then
						
						timTimeValue1.TimeSelected = CType(objValue1, Date)
						
					End If
					
					If Nz(objValue2, Nothing) IsNot Nothing Then
						
						timTimeValue2.TimeSelected = CType(objValue2, Date)
						
					End If
					
			End Select
			
			chkSaveFilter.Visible = blnUseSaveFilter
			
			' This needs the DataSource and ValueMember set first, so the enum value can be
			' matched against the "ID" column.
			cboOperator.SelectedValue = intOperator
			
			pnlCriteria.Visible = True
			pnlValue.Visible = True
			
			' Runs after the operator is selected, because the second-value panel, lblAnd and the
			' enabled state all depend on it.
			Call SetFilterPanels()
			
			Me.ActiveControl = ctlFocus
			
			' A seeded list value selects its ID. Without one, SelectNothing is called instead of
			' keeping whatever item the binding picked.
			If objBrowseField.FieldType = BrowseField.FieldDataType.List Then

				If objValue1 IsNot Nothing Then

					cboValue1.SelectedValue = objValue1

				Else

					cboValue1.SelectNothing()

				End If

			ElseIf objBrowseField.FieldType = BrowseField.FieldDataType.ParentChildComboBox Then
				' The parent starts cleared, so the child list stays unloaded until the user
				' commits a parent.
				cboParent.SelectNothing()
			End If
			
			' For room fields, lblAnd is reused as a notice. Example: with RoomTitlePlural "Rooms"
			' it reads "Related ComboRooms will be included", with no space added.
			If objBrowseField.Field = BrowseFieldType.ComboRoomComponents OrElse _
				objBrowseField.Field = BrowseFieldType.ReservationRooms Then
				
				If blnIncludeComboRoomComponents Then
					
					lblAnd.Text = "Related Combo" & TELLERASettings.RoomTitlePlural & " will be included"
					
				Else
					
					lblAnd.Text = "Related Combo" & TELLERASettings.RoomTitlePlural & " will NOT be included"
					
				End If
				
				lblAnd.ForeColor = SystemColors.HotTrack
				lblAnd.Visible = True
				
			End If
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Only OK accepts a pick here, not any non-Cancel result. Only the text is written, which
	''' matches SetFilter returning the text for billing references.
	''' </summary>
	Private Sub GetBillingReference()
		Dim objBrowse As frmBillingReferenceBrowse
		
		Try
			
			objBrowse = New frmBillingReferenceBrowse(-1)
			
			If objBrowse.ShowDialog(Me) = DialogResult.OK Then
				
				txtSearch.Text = objBrowse.BillingReference
				
			End If
			
			objBrowse.Dispose()
			objBrowse = Nothing
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Like GetBillingReference, it accepts only OK and writes only the search box text.
	''' </summary>
	Private Sub GetPONumber()
		Dim objBrowse As frmPONumberBrowse
		
		Try
			
			objBrowse = New frmPONumberBrowse(-1)
			
			If objBrowse.ShowDialog(Me) = DialogResult.OK Then
				
				txtSearch.Text = objBrowse.PONumber
				
			End If
			
			objBrowse.Dispose()
			objBrowse = Nothing
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Has two modes. With AutoFillGroupFields on, no dialog is shown and the ID comes from the
	''' current cboValue1 item. Otherwise the group browser supplies both the ID and the display
	''' name.
	''' </summary>
	Private Sub GetGroup()
		Dim objBrowse As frmGroupBrowse
		
		Try
			
			objBrowse = New frmGroupBrowse
			
			If TELLERASettings.AutoFillGroupFields Then
				
				' No selection gives an ID of 0.
				If cboValue1.CheckValueSelected() = Constants.EMSIDNothing Then
					
					intSearchID = 0
					
				Else
					
					' Reads the "ID" column, which is the ValueMember bound in FillForm.
					Dim drwView As DataRowView = CType(cboValue1.SelectedItem, DataRowView)
					intSearchID = CInt(drwView("ID"))
					
				End If
				
			Else
				
				If objBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
					
					intSearchID = objBrowse.GroupID
					txtSearch.Text = objBrowse.GroupName
					
				End If
			End If
			
			' The browser is created and disposed in both modes, even when it was never shown.
			objBrowse.Dispose()
			objBrowse = Nothing
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' The RoomDisplay argument from btnSearch_Click chooses whether the picker lists rooms by name
	''' or combo components.
	''' </summary>
	Private Sub GetRoom(ByVal intRoomDisplay As RoomDisplay)
		Dim objBrowse As frmRoomPicker
		
		Try
			
			objBrowse = New frmRoomPicker
			objBrowse.SelectRoomDisplay = intRoomDisplay
			
			If objBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
				
				intSearchID = objBrowse.RoomID
				txtSearch.Text = objBrowse.RoomName
				
			End If
			
			objBrowse.Dispose()
			objBrowse = Nothing
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Reloads the child list for the current parent. It runs on every parent commit or validation,
	''' so the children always match the parent shown.
	''' </summary>
	Private Sub SetChildComboBox()
		
		Try
			
			If objBrowseField IsNot Nothing Then
				
				' A parent with nothing selected gives CInt(Nothing) = 0, and that value is passed
				' to GetListData.
				cboChildValue.DataSource = objBrowseField.GetListData(CInt(cboParent.SelectedValue))
				cboChildValue.DisplayMember = "Description"
				cboChildValue.ValueMember = "ID"
				cboChildValue.Enabled = True
				' Cleared after each reload, so a child from the previous parent cannot be
				' submitted.
				cboChildValue.SelectNothing()
				
			Else
				
				cboChildValue.Enabled = False
				
			End If
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Validates the inputs and converts them into the output fields. Any missing value focuses its
	''' control and throws, skipping the DialogResult and Close below.
	''' </summary>
	Private Sub SetFilter()
		
		Try
			
			' Moving focus to OK makes the control being edited leave and validate before its
			' value is read.
			Me.ActiveControl = btnOK
			
			intOperator = CType(cboOperator.SelectedValue, BrowseOperator)
			
			' IsSet and IsNotSet need no value, so both validation and conversion are skipped.
			If intOperator <> BrowseOperator.IsSet AndAlso intOperator <> BrowseOperator.IsNotSet Then
				
				Select Case objBrowseField.FieldType
					
					Case BrowseField.FieldDataType.List
						
						If cboValue1.CheckValueSelected() = Constants.EMSIDNothing Then
							
							Call SelectControl(cboValue1)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						Else
							
							objValue1 = cboValue1.SelectedValue()
							strValueDescription = cboValue1.Text

						End If
						
					Case BrowseField.FieldDataType.Date
						
						' #12:00:00 AM# is Date's default value, so it is treated as no date
						' entered.
						If calDateValue1.DateSelected = #12:00:00 AM# Then
							
							Call SelectControl(calDateValue1)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						End If
						
						' The date is stored as a string in the user's short date format, not as a
						' Date.
						objValue1 = Format(calDateValue1.DateSelected, TELLERAUser.FormatDateShort)
						
						' For Between, the end date gets 1439 minutes (24 × 60 − 1). Example:
						' midnight on the 5th becomes 23:59 on the 5th before formatting.
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between Then
							
							If calDateValue2.DateSelected = #12:00:00 AM# Then
								
								Call SelectControl(calDateValue2)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
							'Get the most we can out of the second date after adding the minutes
							objValue2 = Format(calDateValue2.DateSelected.AddMinutes(1439), TELLERAUser.FormatDateShort)
							
						End If
						
					' The date is always required. Times are required only when Show Times is
					' checked, and for the second value only with Between.
					Case BrowseField.FieldDataType.DateTime
						
						If calDateTimeValue1.DateSelected = #12:00:00 AM# Then
							
							Call SelectControl(calDateTimeValue1)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						End If
						
						If chkShowTimes.Checked Then
							
							' Either of these two picker values counts as no time entered.
							If timDateTimeValue1.TimeSelected = #12:00:00 AM# OrElse _
							timDateTimeValue1.TimeSelected = #1/2/1900# Then
								
								Call SelectControl(timDateTimeValue1)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
						End If
						
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between Then
							
							If calDateTimeValue2.DateSelected = #12:00:00 AM# Then
								
								Call SelectControl(calDateTimeValue2)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
							If chkShowTimes.Checked Then
								
								If timDateTimeValue2.TimeSelected = #12:00:00 AM# OrElse _
								timDateTimeValue2.TimeSelected = #1/2/1900# Then
									
									Call SelectControl(timDateTimeValue2)
									Throw New Exception(Messages.ValueIsRequired, TELLERAException)
									
								End If
								
								' With times shown, date and time are merged and formatted with
								' FormatDateTimeShort.
								objValue1 = Format(CombineDateTime(calDateTimeValue1.DateSelected, timDateTimeValue1.TimeSelected), TELLERAUser.FormatDateTimeShort)
								objValue2 = Format(CombineDateTime(calDateTimeValue2.DateSelected, timDateTimeValue2.TimeSelected), TELLERAUser.FormatDateTimeShort)
								
							Else
								
								' Without times, the start stays at the date and the end gets the
								' same 23:59 extension as in the Date case.
								objValue1 = Format(calDateTimeValue1.DateSelected, TELLERAUser.FormatDateShort)
								
								'Get the most we can out of the second date after adding the minutes
								objValue2 = Format(calDateTimeValue2.DateSelected.AddMinutes(1439), TELLERAUser.FormatDateShort)
								
							End If
							
						Else
							
							' A single value follows the same rule: date-time format with times
							' shown, otherwise date only.
							If chkShowTimes.Checked Then
								
								objValue1 = Format(CombineDateTime(calDateTimeValue1.DateSelected, timDateTimeValue1.TimeSelected), TELLERAUser.FormatDateTimeShort)
								
							Else
								
								objValue1 = Format(calDateTimeValue1.DateSelected, TELLERAUser.FormatDateShort)
								
							End If
							
						End If
						
						blnDateAndTime = chkShowTimes.Checked
						
					Case BrowseField.FieldDataType.Numeric, BrowseField.FieldDataType.Money, BrowseField.FieldDataType.Percent
						
						' Numeric inputs have no required check, so whatever Value holds is taken
						' as it is, as a Double.
						objValue1 = txtValueNumeric1.Value
						
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between Then
							
							objValue2 = txtValueNumeric2.Value
							
						End If
						
					Case BrowseField.FieldDataType.ParentChildComboBox
						
						' The child choice is required. The parent is only used to load the
						' children and is not returned.
						If cboChildValue.CheckValueSelected() = Constants.EMSIDNothing Then
							
							Call SelectControl(cboChildValue)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						Else
							
							objValue1 = cboChildValue.SelectedValue()
							strValueDescription = cboChildValue.Text
							
						End If
						
					Case BrowseField.FieldDataType.Search
						
						' A billing reference with Contains or DoesNotContain uses the free-text
						' box, which SetFilterPanels swaps in. Other operators use the picker
						' text.
						If objBrowseField.Field = BrowseFieldType.BillingReference AndAlso _
						(intOperator = BrowseOperator.Contains OrElse intOperator = BrowseOperator.DoesNotContain) Then
							
							If txtValue1.Text = String.Empty Then
								
								Call SelectControl(txtValue1)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
							objValue1 = txtValue1.Text
							
						Else
							
							If txtSearch.Text = String.Empty Then
								
								Call SelectControl(txtSearch)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
							' A billing reference is returned as text. Other search fields return
							' intSearchID, with the search text as the description.
							If objBrowseField.Field = BrowseFieldType.BillingReference Then
								
								objValue1 = txtSearch.Text
								
							Else
								
								objValue1 = intSearchID
								strValueDescription = txtSearch.Text
								
							End If
							
						End If
						
					Case BrowseField.FieldDataType.Text
						
						' Only the first value is required. With Between, the second may be an
						' empty string.
						If txtValue1.Text = String.Empty Then
							
							Call SelectControl(txtValue1)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						End If
						
						objValue1 = txtValue1.Text
						
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between Then
							
							objValue2 = txtValue2.Text

						End If

					Case BrowseField.FieldDataType.Time
						
						' The same two empty-time values as for DateTime are rejected.
						If timTimeValue1.TimeSelected = #12:00:00 AM# OrElse _
						   timTimeValue1.TimeSelected = #1/2/1900# Then
							
							Call SelectControl(timTimeValue1)
							Throw New Exception(Messages.ValueIsRequired, TELLERAException)
							
						End If
						
						' Stored as a string in the user's time format.
						objValue1 = Format(timTimeValue1.TimeSelected, TELLERAUser.FormatTime)
						
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between Then
							
							If timTimeValue2.TimeSelected = #12:00:00 AM# OrElse _
							   timTimeValue2.TimeSelected = #1/2/1900# Then
								
								Call SelectControl(timTimeValue2)
								Throw New Exception(Messages.ValueIsRequired, TELLERAException)
								
							End If
							
							objValue2 = Format(timTimeValue2.TimeSelected, TELLERAUser.FormatTime)
							
						End If
						
				End Select
				
			End If
			
			' Reached only when every check passed.
			Me.DialogResult = DialogResult.OK
			Me.Close()
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Lays out the value inputs for the current operator. It is called from FillForm and on every
	''' operator change.
	''' </summary>
	Private Sub SetFilterPanels()

		Try

			' IsSet and IsNotSet disable the whole values area instead of hiding it.
			pnlValues.Enabled = (CType(cboOperator.SelectedValue, BrowseOperator) <> BrowseOperator.IsSet AndAlso _
				CType(cboOperator.SelectedValue, BrowseOperator) <> BrowseOperator.IsNotSet)

			Dim blnSecondValueVisible As Boolean
			Select Case objBrowseField.FieldType
				Case BrowseField.FieldDataType.Date
					pnlDateValue2.Visible = (CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between)
					blnSecondValueVisible = pnlDateValue2.Visible

				Case BrowseField.FieldDataType.DateTime
					pnlDateTimeValue2.Visible = (CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between)
					blnSecondValueVisible = pnlDateTimeValue2.Visible

				Case BrowseField.FieldDataType.Search
					' A billing reference swaps between the free-text box
					' (Contains/DoesNotContain) and the picker box.
					If objBrowseField.Field = BrowseFieldType.BillingReference Then
						If CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Contains OrElse _
						CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.DoesNotContain Then
							pnlTextValue1.Visible = True
							pnlSearch.Visible = False
						Else
							pnlTextValue1.Visible = False
							pnlSearch.Visible = True
						End If
					Else
						' Other search fields leave here, skipping lblAnd and SetTimeFields, so
						' any notice FillForm placed in lblAnd survives later operator changes.
						Return
					End If

				Case BrowseField.FieldDataType.Text
					pnlTextValue2.Visible = (CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between)
					blnSecondValueVisible = pnlTextValue2.Visible

				Case BrowseField.FieldDataType.Time
					pnlTimeValue2.Visible = (CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between)
					blnSecondValueVisible = pnlTimeValue2.Visible

				Case BrowseField.FieldDataType.Numeric, BrowseField.FieldDataType.Money, BrowseField.FieldDataType.Percent
					pnlNumericValue2.Visible = (CType(cboOperator.SelectedValue, BrowseOperator) = BrowseOperator.Between)
					blnSecondValueVisible = pnlNumericValue2.Visible
			End Select

			' blnSecondValueVisible stays False for list and parent/child fields, so the "and" label only shows
			' for a Between range.
			lblAnd.Visible = blnSecondValueVisible

			' Called on every layout pass, so the time pickers track Show Times after each
			' operator change.
			SetTimeFields()

		Catch ex As Exception

			Call ErrorHandler(ex)

		End Try
		
	End Sub
	
	''' <summary>
	''' Shows or hides both time pickers and their "at" labels together, following Show Times.
	''' </summary>
	Private Sub SetTimeFields()
		
		Try
			
			If chkShowTimes.Checked Then
				
				timDateTimeValue1.Visible = True
				timDateTimeValue2.Visible = True
				lblAt1.Visible = True
				lblAt2.Visible = True
				
			Else
				
				timDateTimeValue1.Visible = False
				timDateTimeValue2.Visible = False
				lblAt1.Visible = False
				lblAt2.Visible = False
				
			End If
			
			' The DateTime date picker receives focus only when its panel is showing, so other
			' field types keep their focus.
			If calDateTimeValue1.Visible Then
				
				calDateTimeValue1.Focus()
				
			End If
			
		Catch ex As Exception
			
			Call ErrorHandler(ex)
			
		End Try
		
	End Sub
	
End Class
