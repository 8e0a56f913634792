' Shared helpers for Windows Forms screens: finding a field by its Tag and focusing it (switching
' tab pages on the way), reading tagged field values into a FieldName/FieldValue DataSet and
' writing them back from a DataView, and toggling fields between editable and locked. It also
' exports grids and list views to XML or Excel, formats DevExpress grid views from a settings
' object, picks grid rows by key, fills an area combo and opens a report preview. SelectField and
' FieldFound share the Shared fields declared below: SelectField resets them, FieldFound records
' each TabControl it passes and counts TabPages, and SelectField's Finally block uses that record
' to restore tab selections and then focus the match. GetFields and SetFields mirror each other
' through the same Tag names and the same value encoding, such as -1 or 0 for check boxes. Every
' export asks for a path through GetSaveFile unless one is passed in, and treats an empty path as
' a cancelled save.
Option Explicit On

Imports System.Collections.Generic
Imports System.Windows.Forms
Imports TextBox = System.Windows.Forms.TextBox
Imports Label = System.Windows.Forms.Label
Imports Variables = TELLERA.Common.Globals.Variables
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf
Imports DataDynamics.ActiveReports.Export.Xls
Imports DataDynamics.ActiveReports.Export.Xlsx
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports DataDynamics.ActiveReports.Export.Rtf
Imports DataDynamics.ActiveReports.Export.Text
Imports DataDynamics.ActiveReports.Export.Image
Imports DataDynamics.ActiveReports.Export.Html
Imports System.Globalization
Imports DevExpress.Data

''' <summary>
''' Inherits the Globals Functions class; its members such as ErrorHandler and CurrencyFormat are
''' still called here by their full name.
''' </summary>
Public Class Functions
	Inherits TELLERA.Common.Globals.Functions


#Region " Private Structures "

	''' <summary>
	''' Pairs a TabControl with the page it showed before a field search began, so SelectField can
	''' put back the selection of tab controls that do not hold the found field.
	''' </summary>
	Private Structure stcTab
		Public Tab As TabControl
		Public TabPage As TabPage
	End Structure

#End Region


#Region " Private Members "

	''' <summary>
	''' The TabControl most recently passed during a field search; together with intTabIndex it
	''' tells SelectField which page to open when FieldFound returns a match.
	''' </summary>
	Private Shared tabTab As TabControl
	''' <summary>
	''' One-based count of TabPages entered since tabTab was last set, so the found field's page is
	''' at index intTabIndex - 1. Example: pages A, B and C with the field on B give a count of 2,
	''' hence SelectedIndex 1.
	''' </summary>
	Private Shared intTabIndex As Integer
	''' <summary>
	''' List of stcTab entries filled during SelectField's search; it is created at the start of
	''' SelectField and cleared and set to Nothing in its Finally block.
	''' </summary>
	Private Shared atabTabControls As ArrayList
	''' <summary>
	''' Control chosen by the last SelectField search, reset to Nothing at the start of each call so
	''' a miss leaves nothing to focus.
	''' </summary>
	Private Shared ctlFocus As Control

#End Region


#Region " Public Methods "


	''' <summary>
	''' Finds a control whose Tag equals strTag, opens the tab pages on the way to it and gives it
	''' focus. The search walks the form's top-level controls in order and stops at the first hit.
	''' Every exception, in the search and in the Finally block, is swallowed, so the caller never
	''' sees an error from this method.
	''' </summary>
	Public Shared Sub SelectField(ByRef frm As Form, ByVal strTag As String)

		ctlFocus = Nothing

		Try

			' An empty tag leaves before any search; the Finally block still runs, but with
			' ctlFocus already reset it focuses nothing.
			If strTag = String.Empty _
			 OrElse strTag = Nothing _
			  Then Exit Sub

			frm.Focus()

			' A fresh list per call; FieldFound adds nested TabControls to it while it recurses,
			' so it has to exist before FieldFound is first called.
			atabTabControls = New ArrayList

			Dim ctlFound As Control

			For Each ctl As Control In frm.Controls
				' A top-level TabControl is recorded with its current page so the Finally block
				' can restore it, and it becomes the control whose page count FieldFound advances
				' as it enters that control's TabPages.
				If TypeOf ctl Is TabControl Then
					Dim stcTab As stcTab
					stcTab.Tab = CType(ctl, TabControl)
					stcTab.TabPage = CType(ctl, TabControl).SelectedTab
					atabTabControls.Add(stcTab)
					tabTab = CType(ctl, TabControl)
					intTabIndex = 0
				End If
				If TypeOf ctl Is TabPage Then
					intTabIndex += 1
				End If
				' FieldFound also records nested TabControls and moves tabTab and intTabIndex as
				' it descends, so after a hit they describe the TabControl and page count it
				' passed last.
				ctlFound = FieldFound(ctl, strTag)
				If Not ctlFound Is Nothing Then
					If Not tabTab Is Nothing Then
						' Opens the page reached last, then clears the tracking fields so they do
						' not carry into the next search.
						tabTab.SelectedIndex = (intTabIndex - 1)
						tabTab = Nothing
						intTabIndex = 0
					End If
					ctlFocus = ctlFound
					Exit For
				End If

			Next

		Catch ex As Exception
		Finally

			Try

				If atabTabControls IsNot Nothing Then

					' For each TabControl passed during the search, the page chosen by the search
					' is kept only when the found control sits on one of its pages (the control's
					' parent or grandparent is a TabPage, with this TabControl one level above
					' that). Every other TabControl is set back to the page it showed before the
					' search, provided that page still belongs to it.
					For Each stcTab As stcTab In atabTabControls
						If ctlFocus IsNot Nothing _
						 AndAlso ctlFocus.Parent IsNot Nothing _
						  AndAlso ((TypeOf ctlFocus.Parent Is TabPage _
						  OrElse TypeOf ctlFocus.Parent.Parent Is TabPage) _
						  AndAlso (ctlFocus.Parent.Parent Is stcTab.TabPage.Parent _
						  OrElse ctlFocus.Parent.Parent.Parent Is stcTab.TabPage.Parent)) _
						   Then
						Else
							If stcTab.Tab.TabPages.Contains(stcTab.TabPage) _
							 Then stcTab.Tab.SelectedTab = stcTab.TabPage
						End If
					Next

					atabTabControls.Clear()
					atabTabControls = Nothing

				End If

				' Disabled controls are neither revealed nor focused. Walking up to the nearest
				' TabPage and selecting it covers fields nested more deeply than the restore loop
				' above checks, such as a field in a group box inside a panel on a page, which
				' that loop would otherwise have set back to the old page.
				If Not ctlFocus Is Nothing _
				 AndAlso ctlFocus.Enabled _
				  Then
					Dim ctlParent As Control = ctlFocus.Parent
					While Not ctlParent Is Nothing _
					 AndAlso Not TypeOf ctlParent Is TabPage
						ctlParent = ctlParent.Parent
					End While
					If Not ctlParent Is Nothing _
					 AndAlso TypeOf ctlParent Is TabPage _
					 AndAlso CType(ctlParent.Parent, TabControl).TabPages _
					  .Contains(CType(ctlParent, TabPage)) Then
						CType(ctlParent.Parent, TabControl).SelectedTab = CType(ctlParent, TabPage)
					End If
					' A hidden control keeps its tab page selected but gets no focus.
					' ActiveControl is set as well as calling Focus, and for the project
					' RichTextBox the focus goes to its AYTTextBox member rather than to the outer
					' control.
					If ctlFocus.Visible Then
						frm.ActiveControl = ctlFocus
						If TypeOf ctlFocus Is Controls.RichTextBox Then
							CType(ctlFocus, Controls.RichTextBox).AYTTextBox.Focus()
						Else
							ctlFocus.Focus()
						End If
					End If

				End If

			Catch ex As Exception
			End Try

		End Try

	End Sub

	''' <summary>
	''' Builds a DataSet named Fields with one table, Data, holding FieldName and FieldValue string
	''' columns, with one row per tagged control that GetFieldValues finds. Both columns are mapped
	''' as XML attributes, so GetXml yields one Data element per field with the name and value as
	''' attributes. A Nothing form returns the table with no rows.
	''' </summary>
	Public Shared Function GetFields(ByRef frm As Form) As DataSet

		Dim dsFields As New DataSet("Fields")

		dsFields.Tables.Add("Data")
		dsFields.Tables("Data").Columns.Add("FieldName", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
		dsFields.Tables("Data").Columns.Add("FieldValue", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

		If Not frm Is Nothing Then
			For Each ctl As Control In frm.Controls
				GetFieldValues(ctl, dsFields)
			Next
		End If

		Return dsFields

	End Function

	''' <summary>
	''' Reads one control's value in the shape SetFields expects back. The TypeOf tests run in order
	''' and the first match wins. Text longer than 255 characters keeps only its first 255, so 300
	''' characters become 255. Check boxes and radio buttons give CType(Boolean, Integer), which in
	''' Visual Basic is -1 for checked and 0 for unchecked. Any type not listed gives Nothing.
	''' </summary>
	Private Shared Function GetFieldValue(ByVal ctl As Control) As Object

		If TypeOf ctl Is System.Windows.Forms.ComboBox Then
			Return CType(ctl, System.Windows.Forms.ComboBox).SelectedValue
		ElseIf TypeOf ctl Is NumericTextBox Then
			Return CType(ctl, NumericTextBox).Value
		ElseIf TypeOf ctl Is Controls.RichTextBox Then
			If CType(ctl, Controls.RichTextBox).Text <> String.Empty _
			 AndAlso CType(ctl, Controls.RichTextBox).Text.Length > 255 Then
				Return CType(ctl, Controls.RichTextBox).Text.Substring(0, 255)
			Else
				Return CType(ctl, Controls.RichTextBox).Text
			End If
		ElseIf TypeOf ctl Is TextBox Then
			If CType(ctl, TextBox).Text <> String.Empty _
			 AndAlso CType(ctl, TextBox).Text.Length > 255 Then
				Return CType(ctl, TextBox).Text.Substring(0, 255)
			Else
				Return CType(ctl, TextBox).Text
			End If
		ElseIf TypeOf ctl Is Keyoti.RapidSpell.AYTRichTextBox Then
			If CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).Text <> String.Empty _
			 AndAlso CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).Text.Length > 255 Then
				Return CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).Text.Substring(0, 255)
			Else
				Return CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).Text
			End If
		ElseIf TypeOf ctl Is System.Windows.Forms.CheckBox Then
			Return CType(CType(ctl, System.Windows.Forms.CheckBox).Checked, Integer)
		ElseIf TypeOf ctl Is System.Windows.Forms.ListView Then
			' The value is the text of sub-item 2, the third column, of the first selected item,
			' and SetFields selects the item whose same sub-item matches. SelectedItems(0) is read
			' directly, so an item has to be selected.
			Dim ListViewItem As ListViewItem
			ListViewItem = CType(ctl, System.Windows.Forms.ListView).SelectedItems(0)
			Return ListViewItem.SubItems(2).Text
		ElseIf TypeOf ctl Is NumericUpDown Then
			Return CType(ctl, NumericUpDown).Value
		ElseIf TypeOf ctl Is System.Windows.Forms.RadioButton Then
			Return CType(CType(ctl, System.Windows.Forms.RadioButton).Checked, Integer)
		ElseIf TypeOf ctl Is Controls.RadioButton Then
			Return CType(CType(ctl, System.Windows.Forms.RadioButton).Checked, Integer)
		ElseIf TypeOf ctl Is Controls.CheckBox Then
			Return CType(CType(ctl, System.Windows.Forms.CheckBox).Checked, Integer)
		ElseIf TypeOf ctl Is TimeDropDown Then
			Return CType(ctl, TimeDropDown).TimeSelected
		Else
			Return Nothing
		End If

	End Function

	''' <summary>
	''' A control that has a Tag is recorded and the method returns, so the children of a tagged
	''' control are not scanned. For an untagged control, each tagged direct child is recorded, and
	''' only Panel, TabPage, TabControl and GroupBox children are descended into. Fields inside
	''' other untagged containers, such as a UserControl, below that level are not collected.
	''' </summary>
	Private Shared Sub GetFieldValues(ByVal ctl As Control, ByRef dsFields As DataSet)

		If Not ctl.Tag = String.Empty Then

			Dim dr As DataRow = dsFields.Tables("Data").NewRow

			dr("FieldName") = ctl.Tag
			dr("FieldValue") = GetFieldValue(ctl)

			dsFields.Tables("Data").Rows.Add(dr)

			Exit Sub

		End If

		For Each cntrl As Control In ctl.Controls

			If Not cntrl.Tag = String.Empty Then

				Dim dr As DataRow = dsFields.Tables("Data").NewRow

				dr("FieldName") = cntrl.Tag
				dr("FieldValue") = GetFieldValue(cntrl)

				dsFields.Tables("Data").Rows.Add(dr)

			End If

			' These four container types are the same set that FieldFound recurses into.
			If TypeOf cntrl Is Panel _
			 OrElse TypeOf cntrl Is TabPage _
			  OrElse TypeOf cntrl Is TabControl _
			   OrElse TypeOf cntrl Is GroupBox Then
				GetFieldValues(cntrl, dsFields)
			End If

		Next

	End Sub

	''' <summary>
	''' Applies SetFieldsEnabled to each top-level control of the form; the Control overload below
	''' does the recursion.
	''' </summary>
	Public Shared Sub SetFieldsEnabled(ByVal frm As Form, ByVal blnEnabled As Boolean)

		For Each ctl As Control In frm.Controls
			SetFieldsEnabled(ctl, blnEnabled)
		Next

	End Sub

	''' <summary>
	''' Switches one control, and where allowed its children, between editable and locked. Labels,
	''' TabPages and TabControls are never changed themselves, so tabs stay clickable. ListViews
	''' only change item background colours (Window when editable, Control when locked). Text-entry
	''' controls become ReadOnly instead of disabled, so their text stays readable and selectable,
	''' and every other type has Enabled set.
	''' </summary>
	Public Shared Sub SetFieldsEnabled(ByVal ctl As Control, ByVal blnEnabled As Boolean)

		If Not TypeOf ctl Is Label _
		 AndAlso Not TypeOf ctl Is TabPage _
		  AndAlso Not TypeOf ctl Is TabControl Then

			If TypeOf ctl Is System.Windows.Forms.ListView Then
				For Each lvItem As ListViewItem In CType(ctl, System.Windows.Forms.ListView).Items
					If blnEnabled = True Then
						lvItem.BackColor = SystemColors.Window
					Else
						lvItem.BackColor = SystemColors.Control
					End If
				Next
			ElseIf TypeOf ctl Is Controls.NumericTextBox Then
				CType(ctl, Controls.NumericTextBox).ReadOnly = Not blnEnabled
			ElseIf TypeOf ctl Is Controls.RichTextBox Then
				CType(ctl, Controls.RichTextBox).ReadOnly = Not blnEnabled
			ElseIf TypeOf ctl Is TextBox Then
				CType(ctl, TextBox).ReadOnly = Not blnEnabled
			Else
				ctl.Enabled = blnEnabled
			End If

		End If

		' TabPage derives from Panel in Windows Forms, so it has to be named here or the Panel
		' test would stop the recursion at every page. UserControls and Panels are not descended
		' into, but setting Enabled on them already disables their children, so text boxes inside
		' a Panel end up disabled rather than read-only.
		If TypeOf ctl Is TabPage _
		 OrElse (Not TypeOf ctl Is UserControl _
		 AndAlso Not TypeOf ctl Is Panel) Then

			For Each cntrl As Control In ctl.Controls
				SetFieldsEnabled(cntrl, blnEnabled)
			Next

		End If

	End Sub

	''' <summary>
	''' Writes saved values back into tagged fields, one DataView row at a time, reversing
	''' GetFields. For each row the form's top-level controls are searched with FieldFound, and only
	''' the first match is set. An empty value leaves combo boxes, numeric boxes, up-down and time
	''' controls unchanged, while check boxes and radio buttons are cleared and text controls are
	''' emptied.
	''' </summary>
	Public Shared Sub SetFields(ByRef frm As Form, ByVal dvwSettings As DataView)

		Dim ctlFound As Control

		If Not dvwSettings Is Nothing Then

			' Clearing the filter changes the caller's DataView, so every settings row is applied
			' and not only those passing a filter set earlier.
			dvwSettings.RowFilter = String.Empty

			For Each drvSetting As DataRowView In dvwSettings

				Dim strFieldName As String = CType(drvSetting("FieldName"), String)
				Dim strFieldValue As String = CType(TELLERA.Common.Globals.Functions.Nz(drvSetting("FieldValue"), String.Empty), String)

				For Each ctl As Control In frm.Controls

					' FieldFound checks Visible only on the top-level control it is handed; a
					' control reached through its child loop matches on Tag alone, so fields on
					' tab pages not currently shown are still set.
					ctlFound = FieldFound(ctl, strFieldName)

					If Not ctlFound Is Nothing Then

						' Exit For leaves the control loop for this row, so an empty value skips
						' the field. SelectNothingFlag is cleared before SelectedValue is set, and
						' the stored text must convert to an integer key, so "12" selects the item
						' whose value is 12.
						If TypeOf ctlFound Is Controls.ComboBox Then
							If strFieldValue = String.Empty _
							 Then Exit For
							CType(ctlFound, Controls.ComboBox).SelectNothingFlag = False
							CType(ctlFound, Controls.ComboBox).SelectedValue = CType(strFieldValue, Integer)
						ElseIf TypeOf ctlFound Is NumericTextBox Then
							' Commas are first turned into periods and then, in a culture whose
							' decimal separator is a comma, back into commas. So "46,64" becomes
							' "46.64" under a period culture and stays "46,64" under a comma
							' culture, and both give 46.64.
							strFieldValue = strFieldValue.Replace(",", ".")
							If strFieldValue = String.Empty Then Exit For
							If System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = "," Then
								'when the decimal separator is a comma and the value has a period - 46.64, we get a bug
								'therefore, we need to take the period out (.) and replace it with a comma (,)
								CType(ctlFound, NumericTextBox).Value = CType(strFieldValue.Replace(".", ","), Double)
							Else
								CType(ctlFound, NumericTextBox).Value = CType(strFieldValue, Double)
							End If
						ElseIf TypeOf ctlFound Is Controls.RichTextBox Then
							CType(ctlFound, Controls.RichTextBox).Text = strFieldValue
						ElseIf TypeOf ctlFound Is TextBox Then
							CType(ctlFound, TextBox).Text = strFieldValue
						ElseIf TypeOf ctlFound Is Keyoti.RapidSpell.AYTRichTextBox Then
							CType(ctlFound, Keyoti.RapidSpell.AYTRichTextBox).Text = strFieldValue
						ElseIf TypeOf ctlFound Is System.Windows.Forms.CheckBox Then
							If strFieldValue = String.Empty Then
								CType(ctlFound, System.Windows.Forms.CheckBox).Checked = False
							Else
								' CInt then CBool maps the stored -1 or 0 back to checked or
								' unchecked; any other non-zero number also checks the box.
								CType(ctlFound, System.Windows.Forms.CheckBox).Checked = CBool(CInt(strFieldValue))
							End If
						ElseIf TypeOf ctlFound Is Controls.CheckBox Then
							If strFieldValue = String.Empty Then
								CType(ctlFound, Controls.CheckBox).Checked = False
							Else
								CType(ctlFound, Controls.CheckBox).Checked = CBool(CInt(strFieldValue))
							End If
						ElseIf TypeOf ctlFound Is System.Windows.Forms.ListView Then
							' Selects the first item whose third-column text equals the stored
							' value, the same sub-item GetFieldValue reads.
							For Each lviItem As ListViewItem In CType(ctlFound, System.Windows.Forms.ListView).Items
								If lviItem.SubItems(2).Text = strFieldValue _
								 Then
									lviItem.Selected = True
									Exit For
								End If
							Next
						End If

						' This second If chain is evaluated for the same control after the first.
						' NumericUpDown text has commas replaced by periods before the Decimal
						' conversion, so "5,5" is converted as "5.5".
						If TypeOf ctlFound Is NumericUpDown Then
							strFieldValue = strFieldValue.Replace(",", ".")
							If strFieldValue = String.Empty _
							 Then Exit For
							CType(ctlFound, NumericUpDown).Value = CType(strFieldValue, Decimal)
						ElseIf TypeOf ctlFound Is System.Windows.Forms.RadioButton Then
							If strFieldValue = String.Empty Then
								CType(ctlFound, System.Windows.Forms.RadioButton).Checked = False
							Else
								CType(ctlFound, System.Windows.Forms.RadioButton).Checked = CBool(CInt(strFieldValue))
							End If
						ElseIf TypeOf ctlFound Is Controls.RadioButton Then
							If strFieldValue = String.Empty Then
								CType(ctlFound, Controls.RadioButton).Checked = False
							Else
								CType(ctlFound, Controls.RadioButton).Checked = CBool(CInt(strFieldValue))
							End If
						ElseIf TypeOf ctlFound Is TimeDropDown Then
							If strFieldValue = String.Empty _
							 Then Exit For
							CType(ctlFound, TimeDropDown).TimeSelected = CType(strFieldValue, DateTime)
						End If

						' Only the first matching control per row is updated, even when several
						' controls share the tag.
						Exit For

					End If

				Next

			Next

		End If

	End Sub

	''' <summary>
	''' Depth-first search below ctl for a control whose Tag equals strTag; ctl itself matches only
	''' when it is Visible. AndAlso binds tighter than OrElse, so the second test reads (not Visible
	''' and not a Panel, TabPage, TabControl or GroupBox) OrElse no children. Hidden leaf controls
	''' and childless controls therefore end the search, while hidden containers are still searched.
	''' Each TabControl met is appended to atabTabControls and becomes tabTab, and each TabPage met
	''' increases intTabIndex, for SelectField to use; when a TabControl is met the list must
	''' already exist.
	''' </summary>
	Private Shared Function FieldFound(ByVal ctl As Control, ByVal strTag As String) As Control

		If ctl.Tag = strTag _
		 AndAlso ctl.Visible Then
			Return ctl
		ElseIf ctl.Visible = False _
		 AndAlso Not TypeOf ctl Is Panel _
		 AndAlso Not TypeOf ctl Is TabPage _
		 AndAlso Not TypeOf ctl Is TabControl _
		 AndAlso Not TypeOf ctl Is GroupBox _
		  OrElse ctl.Controls.Count = 0 Then
			Return Nothing
		Else
			Dim ctlFound As Control
			' Children are visited in collection order and compared on Tag alone, and only the
			' four container types are recursed into, so the first hit in that depth-first order
			' is returned, even ahead of a tagged later sibling.
			For Each cntrlSub As Control In ctl.Controls
				If TypeOf cntrlSub Is TabControl Then
					Dim stcTab As stcTab
					stcTab.Tab = CType(cntrlSub, TabControl)
					stcTab.TabPage = CType(cntrlSub, TabControl).SelectedTab
					atabTabControls.Add(stcTab)
					tabTab = CType(cntrlSub, TabControl)
					intTabIndex = 0
				End If
				If TypeOf cntrlSub Is TabPage Then
					intTabIndex += 1
				End If
				If cntrlSub.Tag = strTag Then
					Return cntrlSub
				ElseIf TypeOf cntrlSub Is Panel _
				 OrElse TypeOf cntrlSub Is TabPage _
				 OrElse TypeOf cntrlSub Is TabControl _
				 OrElse TypeOf cntrlSub Is GroupBox Then
					ctlFound = FieldFound(cntrlSub, strTag)
					If Not ctlFound Is Nothing Then
						Return ctlFound
					End If
				End If
			Next
			Return Nothing
		End If

	End Function

	''' <summary>
	''' Copies the GridView's rows into a DataSet for XML export: one string column per visible grid
	''' column, named by its FieldName and holding the text the grid displays for that cell, so
	''' display formatting carries into the file. The DataSet name is the description with spaces
	''' removed, so "Booking List" becomes BookingList, which GetXml uses as the root element.
	''' </summary>
	Private Shared Function GetXMLDataset(ByVal strDescription As String, ByVal gvData As GridView) As DataSet

		Dim dsReportData As New DataSet(strDescription.Replace(" ", String.Empty).Trim)
		Dim dtReportData As DataTable
		Dim drReportData As DataRow

		dtReportData = dsReportData.Tables.Add("Data")

		Dim strColumnName As String

		For Each gcExportColumn As GridColumn In gvData.Columns
			If gcExportColumn.Visible Then
				strColumnName = gcExportColumn.FieldName
				dtReportData.Columns.Add(strColumnName, Type.GetType("System.String"))
			End If
		Next

		' Row handles 0 to RowCount - 1 follow the order the view currently shows, so the grid's
		' sorting and filtering carry into the export.
		For intRow As Integer = 0 To gvData.RowCount - 1

			drReportData = dtReportData.NewRow

			For Each gcExportColumn As GridColumn In gvData.Columns
				If gcExportColumn.Visible Then
					strColumnName = gcExportColumn.FieldName
					drReportData(strColumnName) = gvData.GetRowCellDisplayText(intRow, strColumnName)
				End If
			Next

			dtReportData.Rows.Add(drReportData)

		Next

		Return dsReportData

	End Function

	''' <summary>
	''' Builds the same export shape for the project DataGridView. Columns in HiddenColumns are
	''' skipped, names come from the header text with spaces removed, and values are formatted
	''' according to the grid's column category lists instead of being read as display text. Null
	''' cells are stored as DBNull.
	''' </summary>
	Private Shared Function GetXMLDataset(ByVal strDescription As String, ByVal dgv As Controls.DataGridView) As DataSet

		Dim dsReportData As New DataSet(strDescription.Replace(" ", String.Empty).Trim)
		Dim dtReportData As DataTable
		Dim drReportData As DataRow

		dtReportData = dsReportData.Tables.Add("Data")

		Dim strColumnName As String

		For Each dgvColumn As DataGridViewColumn In dgv.Columns
			If Not dgv.HiddenColumns.Contains(dgvColumn.Index) Then
				' The first column's header is cut at its first "(", so "Guest Name (25)" becomes
				' GuestName. That header must contain "(", or Substring receives -1 and throws.
				If dgvColumn.Index = 0 Then
					strColumnName = dgvColumn.HeaderText.Substring(0, dgvColumn.HeaderText.IndexOf("(")).Replace(" ", String.Empty).Trim
				Else
					strColumnName = dgvColumn.HeaderText.Replace(" ", String.Empty).Trim
				End If
				dtReportData.Columns.Add(strColumnName, Type.GetType("System.String"))
			End If
		Next

		For Each dgvRow As DataGridViewRow In dgv.Rows
			drReportData = dtReportData.NewRow
			' Header names are rebuilt with the same rule as above, so each value lands in the
			' column created for it.
			For Each dgvColumn As DataGridViewColumn In dgv.Columns
				If Not dgv.HiddenColumns.Contains(dgvColumn.Index) Then
					If dgvColumn.Index = 0 Then
						strColumnName = dgvColumn.HeaderText.Substring(0, dgvColumn.HeaderText.IndexOf("(")).Replace(" ", String.Empty).Trim
					Else
						strColumnName = dgvColumn.HeaderText.Replace(" ", String.Empty).Trim
					End If
					' The category tests run in order, and the first list that contains the column
					' index decides the format: date, time, decimal, percent, then money. Decimal
					' uses "f" plus DecimalPlaces, so f2 gives 3.14 for 3.14159. Money uses the
					' configured currency symbol and position when a single currency is set,
					' otherwise "n2", which has group separators and two decimals.
					If TELLERA.Common.Globals.Functions.IsNull(dgvRow.Cells(dgvColumn.Name).Value) Then
						drReportData(strColumnName) = DBNull.Value
					ElseIf dgv.DateColumns.Contains(dgvColumn.Index) Then
						drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, dgv.DateFormat)
					ElseIf dgv.TimeColumns.Contains(dgvColumn.Index) Then
						drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, dgv.TimeFormat)
					ElseIf dgv.DecimalColumns.Contains(dgvColumn.Index) Then
						drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, "f" & dgv.DecimalPlaces)
					ElseIf dgv.PercentColumns.Contains(dgvColumn.Index) Then
						drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, "p" & dgv.DecimalPlaces)
					ElseIf dgv.MoneyColumns.Contains(dgvColumn.Index) Then
						If Variables.TELLERASettings.SingleCurrency Then
							drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)))
						Else
							drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, "n2")
						End If
					ElseIf CStr(dgvColumn.HeaderText).Contains("Booking Day Of The Week") OrElse CStr(dgvColumn.HeaderText).Contains("Weekday") Then
						drReportData(strColumnName) = Format(dgvRow.Cells(dgvColumn.Name).Value, "dddd")
					Else
						drReportData(strColumnName) = dgvRow.Cells(dgvColumn.Name).Value
					End If
				End If
			Next
			dtReportData.Rows.Add(drReportData)
		Next

		Return dsReportData

	End Function

	''' <summary>
	''' Shortcut that offers the .xlsx filter alongside .xls.
	''' </summary>
	Public Shared Function GetSaveFile(ByVal frm As Form _
	, ByVal strInitialFileName As String _
	, ByVal strFileType As String _
	, ByVal strFileExtension As String) As String

		Return GetSaveFile(frm _
		 , strInitialFileName _
		 , strFileType _
		 , strFileExtension _
		 , True)

	End Function

	''' <summary>
	''' Shows a Save As dialog that starts in the user's Documents folder and returns the chosen
	''' path, or an empty string when the dialog does not end with OK; callers rely on that empty
	''' string to abandon the export. Periods are stripped from the extension, so ".xml" and "xml"
	''' behave alike. "Bookings" with ".xls" proposes Bookings.xls with the filter "Microsoft Excel
	''' Workbook (*.xls)|*.xls".
	''' </summary>
	Public Shared Function GetSaveFile(ByVal frm As Form _
	 , ByVal strInitialFileName As String _
	 , ByVal strFileType As String _
	 , ByVal strFileExtension As String _
	 , ByVal blnIncludeXLSX As Boolean) As String

		Dim sfdSave As New SaveFileDialog

		sfdSave.RestoreDirectory = True
		sfdSave.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
		sfdSave.FileName = strInitialFileName & "." & strFileExtension.Replace(".", String.Empty)
		sfdSave.Title = "Save As"
		sfdSave.DefaultExt = "." & strFileExtension.Replace(".", String.Empty)
		sfdSave.Filter = strFileType & " (*." & strFileExtension.Replace(".", String.Empty) & ")|*." & strFileExtension.Replace(".", String.Empty)
		' The .xlsx entry is added only for the exact text ".xls" with the flag set; the GridView
		' overload of OutputToExcel then picks its writer from the chosen file's ending.
		If strFileExtension = ".xls" Then
			If blnIncludeXLSX Then
				sfdSave.Filter &= "|" & strFileType & " (*.xlsx)|*.xlsx"
			End If
		End If

		' Passing the form as owner keeps the dialog modal to that form.
		If sfdSave.ShowDialog(frm) <> System.Windows.Forms.DialogResult.OK Then
			Return String.Empty
		Else
			Return sfdSave.FileName
		End If

	End Function

	''' <summary>
	''' Writes the GridView's rows to an XML file the user chooses, then offers to open it. Every
	''' failure, including the empty-grid check, is handed to ErrorHandler rather than thrown to the
	''' caller.
	''' </summary>
	Public Shared Sub OutputToXML(ByVal gvData As GridView, ByVal strDescription As String)

		Try

			' An empty grid is reported through the Catch below as an exception whose inner
			' exception is Variables.TELLERAException.
			If gvData.RowCount = 0 Then
				Throw New Exception("No data to export.", Variables.TELLERAException)
			End If

			If strDescription = String.Empty _
			 Then strDescription = "Data"

			Dim strXMLFileName As String = GetSaveFile(gvData.GridControl.FindForm, strDescription, "XML", ".xml")

			' Exit Try on a cancelled dialog skips the write and the prompt without raising
			' anything.
			If strXMLFileName = String.Empty _
			 Then Exit Try

			Dim dsReportData As DataSet = GetXMLDataset(strDescription, gvData)

			' Append is False, so an existing file at the path is overwritten.
			My.Computer.FileSystem.WriteAllText(strXMLFileName, dsReportData.GetXml, False)

			' No is the default button; Yes opens the file with the program Windows associates
			' with its extension.
			If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Process.Start(strXMLFileName)
			End If

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Same flow for the project DataGridView, using its own GetXMLDataset overload for the rows.
	''' </summary>
	Public Shared Sub OutputToXML(ByVal dgv As Controls.DataGridView, ByVal strDescription As String)

		Try

			If dgv.Rows.Count = 0 Then
				Throw New Exception("No data to export.", Variables.TELLERAException)
			End If

			If strDescription = String.Empty Then
				strDescription = "Data"
			End If

			Dim strXMLFileName As String = GetSaveFile(dgv.FindForm, strDescription, "XML", ".xml")

			If strXMLFileName = String.Empty Then Exit Try

			Dim dsReportData As DataSet = GetXMLDataset(strDescription, dgv)

			My.Computer.FileSystem.WriteAllText(strXMLFileName, dsReportData.GetXml, False)

			If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Process.Start(strXMLFileName)
			End If

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Passes Nothing for the text export mode, which for an enum argument is its zero value.
	''' </summary>
	Public Shared Sub OutputToExcel(ByVal gvData As GridView, ByVal strDescription As String)
		OutputToExcel(gvData, strDescription, Nothing)
	End Sub

	''' <summary>
	''' Remembers a column index and its summary type while OutputToExcel switches summaries off for
	''' the export.
	''' </summary>
	Private Structure stcSummaryItem
		Public Column As Integer
		Public SummaryType As SummaryItemType
	End Structure

	''' <summary>
	''' Exports the GridView to .xls or .xlsx through DevExpress. When strFileName is passed in, no
	''' dialog and no preview prompt are shown; otherwise the chosen path is written back through
	''' the ByRef parameter. Footer summaries and the footer itself are switched off for the export
	''' and put back afterwards, and a "Booking Day Of The Week" column is exported as day names
	''' through a temporary column.
	''' </summary>
	Public Shared Sub OutputToExcel(ByVal gvData As GridView, ByVal strDescription As String, ByVal intExportType As DevExpress.XtraPrinting.TextExportMode, Optional ByRef strFileName As String = "")

		Try

			If gvData.RowCount = 0 Then
				Throw New Exception("No data to export.", Variables.TELLERAException)
			End If

			' A caller that supplies a path is treated as a report run, which suppresses the
			' preview prompt at the end.
			Dim blnCalledFromReport As Boolean = strFileName <> String.Empty

			If strFileName = String.Empty _
			 Then strFileName = GetSaveFile(gvData.GridControl.FindForm, strDescription, "Microsoft Excel Workbook", ".xls")

			If strFileName = String.Empty _
			 Then Exit Try

			Dim xlseoExportOptions As New DevExpress.XtraPrinting.XlsExportOptions
			Dim xlsxOptions As New DevExpress.XtraPrinting.XlsxExportOptions
			xlseoExportOptions.TextExportMode = intExportType
			xlsxOptions.TextExportMode = intExportType

			' AutoWidth off keeps the grid's own column widths in the file instead of fitting them
			' to the page width.
			gvData.OptionsPrint.AutoWidth = False

			' Saved so the footer can be shown again after it is hidden for the export.
			Dim blnGridFooterVisible = gvData.OptionsView.ShowFooter

			Dim stcSummaries As List(Of stcSummaryItem)

			stcSummaries = New List(Of stcSummaryItem)
			' Each column's summary type is stored by index and then set to None, so summaries are
			' not written into the file; the loop at the end restores them. A Sum on column 3, for
			' example, is recorded as (3, Sum).
			For intColumn As Integer = 0 To gvData.Columns.Count - 1
				If gvData.Columns(intColumn).SummaryItem.SummaryType <> DevExpress.Data.SummaryItemType.None Then
					Dim stcSummary As New stcSummaryItem
					stcSummary.Column = intColumn
					stcSummary.SummaryType = gvData.Columns(intColumn).SummaryItem.SummaryType
					stcSummaries.Add(stcSummary)
					gvData.Columns(intColumn).SummaryItem.SummaryType = SummaryItemType.None
				End If
			Next

			'this is a hack I am experimenting with to have booking.booking date column export as day of the week instead of date
			Dim blnDayColumnFound As Boolean = False
			Dim intDayColumn As Integer
			' If more than one column has this FieldName, the last one found is used.
			For intColumn As Integer = 0 To gvData.Columns.Count - 1
				If gvData.Columns(intColumn).FieldName = "Booking Day Of The Week" Then
					blnDayColumnFound = True
					intDayColumn = intColumn
				End If
			Next

			If blnDayColumnFound Then
				Dim gcDateColumn As GridColumn = gvData.Columns(intDayColumn)
				' The grid's DataSource must be a DataView; a DayOfWeekCopy column is added to its
				' table to hold the day names.
				Dim dcDay As System.Data.DataColumn = CType(gvData.DataSource, DataView).Table.Columns.Add("DayOfWeekCopy")
				' The copy is inserted at the date column's index, shown, and filled row by row
				' with Format(value, "dddd"), so each date becomes its day name, such as Monday.
				Dim gcDayCopy As GridColumn = gvData.Columns.Insert(intDayColumn)
				gcDayCopy.FieldName = "DayOfWeekCopy"
				gcDayCopy.Caption = "Booking Day Of The Week"
				gcDayCopy.Visible = True
				For intRow As Integer = 0 To gvData.RowCount - 1
					gvData.SetRowCellValue(intRow, gcDayCopy, Format(gvData.GetRowCellValue(intRow, gcDateColumn), "dddd"))
				Next
				gcDayCopy.Width = gcDateColumn.Width
				' The copy takes the date column's width and visible position and the date column
				' is hidden, so the file shows the day name where the date was.
				gcDayCopy.VisibleIndex = gcDateColumn.VisibleIndex
				gcDateColumn.Visible = False
				gvData.OptionsView.ShowFooter = False
				' The file name's ending picks the writer: a name ending in xlsx uses the Xlsx
				' exporter, and anything else uses the Xls exporter.
				If strFileName.EndsWith("xlsx") Then
					gvData.ExportToXlsx(strFileName, xlsxOptions)
				Else
					gvData.ExportToXls(strFileName, xlseoExportOptions)
				End If
				' After the export the date column is shown again at the copy's position, and the
				' copy is removed from both the grid and the table and then disposed, so the
				' caller's data is left without the extra column.
				gcDateColumn.Visible = True
				gcDateColumn.VisibleIndex = gcDayCopy.VisibleIndex
				gvData.Columns.Remove(gcDayCopy)
				CType(gvData.DataSource, DataView).Table.Columns.Remove(dcDay)
				dcDay.Dispose()
				gcDayCopy.Dispose()
				dcDay = Nothing
				gcDayCopy = Nothing
			Else
				gvData.OptionsView.ShowFooter = False
				If strFileName.EndsWith("xlsx") Then
					gvData.ExportToXlsx(strFileName, xlsxOptions)
				Else
					gvData.ExportToXls(strFileName, xlseoExportOptions)
				End If
			End If

			' Runs after either export branch and puts back the footer and every recorded summary
			' type.
			gvData.OptionsView.ShowFooter = blnGridFooterVisible

			For Each stcSummary As stcSummaryItem In stcSummaries
				gvData.Columns(stcSummary.Column).SummaryItem.SummaryType = stcSummary.SummaryType
			Next

			If Not blnCalledFromReport Then
				If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
					Process.Start(strFileName)
				End If
			End If

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Builds an .xls workbook with SpreadBuilder from the project DataGridView: a bold header row
	''' with a thin bottom border, then one sheet row per grid row, with hidden columns left out.
	''' Column widths, in twips, start at the header text width and grow to fit the widest cell
	''' text. This overload does not offer the .xlsx filter.
	''' </summary>
	Public Shared Sub OutputToExcel(ByVal dgv As Controls.DataGridView, ByVal strDescription As String)

		Try

			If dgv.Rows.Count = 0 Then
				Throw New Exception("No data to export.", Variables.TELLERAException)
			End If

			Dim intStartColumn As Integer
			Dim intColumn As Integer
			Dim strText As String = String.Empty
			' The grid's Graphics and horizontal DPI are used to measure text in pixels and
			' convert it to twips as width / DPI * 1440, so 192 pixels at 96 DPI gives 2880 twips,
			' two inches.
			Dim objGraphic As Graphics = dgv.CreateGraphics
			Dim intWidth As Single
			Dim fltDPI As Single = objGraphic.DpiX
			Dim fntColumnHeader As Font = Nothing
			Dim szeStringSize As SizeF

			If strDescription = String.Empty Then
				strDescription = "Data"
			End If

			Dim strFileName As String = GetSaveFile(dgv.FindForm, strDescription, "Microsoft Excel Workbook", ".xls", False)

			If strFileName = String.Empty Then Exit Try

			Dim sprBook As New DataDynamics.SpreadBuilder.Workbook
			Dim sheetXLS As DataDynamics.SpreadBuilder.DDSheet = sprBook.Sheets.AddNew
			sheetXLS.Name = strDescription

			' intColumn counts grid columns and intStartColumn counts the hidden ones passed so
			' far, so sheet column = intColumn - intStartColumn closes the gaps. With column 1
			' hidden, grid columns 0, 2 and 3 go to sheet columns 0, 1 and 2.
			For Each Column As DataGridViewColumn In dgv.Columns

				If Not dgv.HiddenColumns.Contains(intColumn) Then
					strText = Column.HeaderText
					' The measuring font is built once, from the first header cell's font name and
					' size, and reused for every measurement on the sheet.
					If fntColumnHeader Is Nothing Then
						fntColumnHeader = New Font(sheetXLS.Cell(0, intColumn - intStartColumn) _
						 .FontName _
						 , CType(sheetXLS.Cell(0, intColumn - intStartColumn).FontSize, Single))
					End If
					szeStringSize = objGraphic.MeasureString(strText, fntColumnHeader)
					intWidth = szeStringSize.Width
					sheetXLS.Columns(CType((intColumn - intStartColumn), Short)).Width = CInt(intWidth / fltDPI * 1440)
					sheetXLS.Cell(0, intColumn - intStartColumn).SetValue(Column.HeaderText)
					sheetXLS.Cell(0, intColumn - intStartColumn).FontBold = True
					sheetXLS.Cell(0, intColumn - intStartColumn).BorderBottomStyle = DataDynamics.SpreadBuilder.Style.BorderLineStyle.Thin
				Else
					intStartColumn += 1
				End If

				intColumn += 1
				' Only the first ColumnsVisible grid columns are exported, the same limit the row
				' loop below uses.
				If intColumn >= dgv.ColumnsVisible Then Exit For

			Next

			' Row 0 holds the headers, so data starts at sheet row 1.
			Dim intRow As Integer = 1

			For Each Row As DataGridViewRow In dgv.Rows

				' The hidden-column offset restarts for each row, so columns map the same way as
				' in the header loop.
				intStartColumn = 0

				For intColumn = 0 To CInt(dgv.ColumnsVisible - 1)
					If Not dgv.HiddenColumns.Contains(intColumn) Then
						' Date cells get the user's short date-time format for Date Added and Date
						' Changed headers and the short date format otherwise. A value with no
						' space is written in the short date format. A value containing a space
						' keeps the grid's full date format under the Date Added, Date Changed,
						' Check In Time and Check Out Time headers; under other headers it is cut
						' at the first space of the formatted text, which drops the time part.
						If dgv.DateColumns.Contains(intColumn) Then
							If CStr(dgv.Columns(intColumn).HeaderText).Contains("Date Added") _
							  OrElse CStr(dgv.Columns(intColumn).HeaderText).Contains("Date Changed") Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Variables.TELLERAUser.FormatDateTimeShort
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Variables.TELLERAUser.FormatDateShort
							End If
							If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(String.Empty)
								strText = String.Empty
							ElseIf InStr(CType(Row.Cells(intColumn).Value, String), " ") = 0 Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty), Variables.TELLERAUser.FormatDateShort))
								strText = Format(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty), Variables.TELLERAUser.FormatDateShort)
							Else
								If CStr(dgv.Columns(intColumn).HeaderText).Contains("Date Added") _
								 OrElse CStr(dgv.Columns(intColumn).HeaderText).Contains("Date Changed") _
								  OrElse CStr(dgv.Columns(intColumn).HeaderText).Contains("Check In Time") _
								   OrElse CStr(dgv.Columns(intColumn).HeaderText).Contains("Check Out Time") Then
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty), dgv.DateFormat))
									strText = Format(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty), dgv.DateFormat)
								Else
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Mid(Format(Row.Cells(intColumn).Value, dgv.DateFormat), 1, InStr(Format(Row.Cells(intColumn).Value, dgv.DateFormat), " ") - 1))
									strText = Mid(Format(Row.Cells(intColumn).Value, dgv.DateFormat), 1, InStr(Format(Row.Cells(intColumn).Value, dgv.DateFormat), " ") - 1)
								End If
							End If
						ElseIf dgv.DecimalColumns.Contains(intColumn) Then
							' The Excel number format comes from formatting zero with "f" plus
							' DecimalPlaces and turning any comma into a period, so 2 places gives
							' "0.00" under any culture. The value is rounded through the same
							' format before CDbl, so 3.14159 is stored as 3.14.
							Dim strDecimalPlaceFormat As String = Format(0, "f" & dgv.DecimalPlaces).ToString.Replace(",", ".")
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strDecimalPlaceFormat
							If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(String.Empty, "f" & dgv.DecimalPlaces))
								strText = Format(String.Empty, "f" & dgv.DecimalPlaces)
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Format(Row.Cells(intColumn).Value, "f" & dgv.DecimalPlaces)))
								strText = CDbl(Format(Row.Cells(intColumn).Value, "f" & dgv.DecimalPlaces)).ToString
							End If
						ElseIf dgv.MoneyColumns.Contains(intColumn) Then
							' With a single currency the number format is zero formatted with the
							' configured currency format; otherwise it is zero formatted with
							' "n2", with commas turned into periods. Either way the value is
							' rounded through the same format and written as a Double.
							If Variables.TELLERASettings.SingleCurrency Then
								Dim strCurrencyFormat As String = Format(0, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol))).ToString
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strCurrencyFormat
								If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(String.Empty, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol))))
									strText = Format(String.Empty, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)))
								Else
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Format(Row.Cells(intColumn).Value, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)))))
									strText = CDbl(Format(Row.Cells(intColumn).Value, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)))).ToString
								End If
							Else
								Dim strCurrencyFormat As String = Format(0, "n2").ToString.Replace(",", ".")
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strCurrencyFormat
								If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(String.Empty, "n2"))
									strText = Format(String.Empty, "n2")
								Else
									sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Format(Row.Cells(intColumn).Value, "n2")))
									strText = CDbl(Format(Row.Cells(intColumn).Value, "n2")).ToString
								End If
							End If
						ElseIf dgv.PercentColumns.Contains(intColumn) Then
							Dim strPercentFormat As String = Format(0, "p" & dgv.DecimalPlaces).ToString.Replace(",", ".")
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strPercentFormat
							If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(String.Empty, "p" & dgv.DecimalPlaces))
								strText = Format(String.Empty, "p" & dgv.DecimalPlaces)
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CType(TELLERA.Common.Globals.Functions.TrimDecimal(Format(Row.Cells(intColumn).Value / 100, "p" & dgv.DecimalPlaces)), Double) / 100)
								strText = CStr(CType(TELLERA.Common.Globals.Functions.TrimDecimal(Format(Row.Cells(intColumn).Value, "p" & dgv.DecimalPlaces)), Double) / 100)
							End If
						ElseIf dgv.TimeColumns.Contains(intColumn) Then
							If TELLERA.Common.Globals.Functions.IsNull(Row.Cells(intColumn).Value) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(String.Empty)
								strText = String.Empty
							Else
								' Excel spells the AM/PM marker "AM/PM" where .NET uses "tt", so
								' "h:mm tt" becomes "h:mm AM/PM".
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Replace(Variables.TELLERAUser.FormatTime, "tt", "AM/PM")
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(Row.Cells(intColumn).Value, dgv.TimeFormat))
								strText = Format(Row.Cells(intColumn).Value, dgv.TimeFormat)
							End If
						Else
							' Numeric text is written as a number unless it starts with a zero and
							' is longer than one character. This keeps codes such as "007" as
							' text, while "0" and "12" become numbers.
							If IsNumeric(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty)) AndAlso (Not Row.Cells(intColumn).Value.ToString.StartsWith("0") OrElse Row.Cells(intColumn).Value.ToString.Length <= 1) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CType(Row.Cells(intColumn).Value, Double))
								strText = CType(Row.Cells(intColumn).Value, Double).ToString
							ElseIf CStr(dgv.Columns(intColumn).HeaderText).Contains("Booking Day Of The Week") OrElse CStr(dgv.Columns(intColumn).HeaderText).Contains("Weekday") Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Format(Row.Cells(intColumn).Value, "dddd").ToString())
								strText = Format(Row.Cells(intColumn).Value, "dddd").ToString
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty).ToString)
								strText = TELLERA.Common.Globals.Functions.Nz(Row.Cells(intColumn).Value, String.Empty).ToString
							End If
							' Only the first 2000 characters are measured, which bounds the width
							' calculation for long text.
							If strText.Length > 2000 Then
								strText = strText.Substring(0, 2000)
							End If
						End If

						szeStringSize = objGraphic.MeasureString(strText, fntColumnHeader)
						intWidth = szeStringSize.Width
						' A column only ever widens, and it is capped at 25000 twips, about 17
						' inches.
						If sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width < CSng((intWidth / fltDPI * 1440)) Then
							If intWidth / fltDPI * 1440 > 25000 Then
								sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width = 25000
							Else
								sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width = CInt(intWidth / fltDPI * 1440)
							End If
						End If
					Else
						intStartColumn += 1
					End If
				Next
				intRow += 1
			Next

			sprBook.Save(strFileName)

			If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Process.Start(strFileName)
			End If

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Exports with a save dialog and a preview prompt.
	''' </summary>
	Public Shared Sub OutputToExcel(ByVal lvw As Controls.ListView, ByVal strDescription As String)
		OutputToExcel(lvw, strDescription, String.Empty, True)
	End Sub

	''' <summary>
	''' Uses the same spreadsheet layout for the project ListView, reading each cell from its
	''' sub-item text. A non-empty strFileLocation skips the dialog and blnPromptToView controls the
	''' preview prompt, so with both set this overload runs with no user interaction.
	''' </summary>
	Public Shared Sub OutputToExcel(ByVal lvw As Controls.ListView _
		, ByVal strDescription As String _
		, ByVal strFileLocation As String _
		, ByVal blnPromptToView As Boolean)

		Try

			If lvw.Items.Count = 0 Then
				Throw New Exception("No data to export.", Variables.TELLERAException)
			End If

			Dim strText As String = String.Empty
			Dim objGraphic As Graphics = lvw.CreateGraphics
			Dim intWidth As Single
			Dim fltDPI As Single = objGraphic.DpiX
			Dim fntColumnHeader As Font = Nothing
			Dim szeStringSize As SizeF

			If strDescription = String.Empty Then
				strDescription = "Data"
			End If

			If strFileLocation = String.Empty Then
				strFileLocation = GetSaveFile(lvw.FindForm, strDescription, "Microsoft Excel Workbook", ".xls", False)
				If strFileLocation = String.Empty Then Exit Try
			End If

			Dim sprBook As New DataDynamics.SpreadBuilder.Workbook
			Dim sheetXLS As DataDynamics.SpreadBuilder.DDSheet = sprBook.Sheets.AddNew
			sheetXLS.Name = strDescription

			Dim intColumn As Integer
			Dim intStartColumn As Integer

			For Each Column As ColumnHeader In lvw.Columns

				' Columns in ColumnsZeroWidth take the place of hidden columns, with the same
				' intColumn - intStartColumn offset as the grid export. Here every header is
				' visited, while the row loop stops at ColumnsVisible.
				If Not lvw.ColumnsZeroWidth.Contains(intColumn) Then
					strText = Column.Text
					If fntColumnHeader Is Nothing Then
						fntColumnHeader = New Font(sheetXLS.Cell(0, intColumn - intStartColumn) _
						 .FontName _
						 , CType(sheetXLS.Cell(0, intColumn - intStartColumn).FontSize, Single))
					End If
					szeStringSize = objGraphic.MeasureString(strText, fntColumnHeader)
					intWidth = szeStringSize.Width
					sheetXLS.Columns(CType((intColumn - intStartColumn), Short)).Width = CInt(intWidth / fltDPI * 1440)
					sheetXLS.Cell(0, intColumn - intStartColumn).SetValue(Column.Text)
					sheetXLS.Cell(0, intColumn - intStartColumn).FontBold = True
					sheetXLS.Cell(0, intColumn - intStartColumn).BorderBottomStyle = DataDynamics.SpreadBuilder.Style.BorderLineStyle.Thin
				Else
					intStartColumn += 1
				End If

				intColumn += 1

			Next

			' As in the grid export, data starts on the row below the headers.
			Dim intRow As Integer = 1

			For Each Item As ListViewItem In lvw.Items

				intStartColumn = 0

				For intColumn = 0 To lvw.ColumnsVisible - 1
					If Not lvw.ColumnsZeroWidth.Contains(intColumn) Then
						' The ListView keeps its column category lists as strings, so the index is
						' looked up as text, such as "3".
						If lvw.ColumnsDates.Contains(intColumn.ToString) _
						 Then
							If CStr(lvw.Columns(intColumn).Text).Contains("Date Added") _
							  OrElse CStr(lvw.Columns(intColumn).Text).Contains("Date Changed") Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Variables.TELLERAUser.FormatDateTimeShort
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Variables.TELLERAUser.FormatDateShort
							End If
							' Date text with no space, and any Date Added or Date Changed value,
							' is written unchanged; other dates keep only the text before the
							' first space.
							If InStr(Item.SubItems(intColumn).Text, " ") = 0 _
							 OrElse (CStr(lvw.Columns(intColumn).Text).Contains("Date Added") _
							  OrElse CStr(lvw.Columns(intColumn).Text).Contains("Date Changed")) Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Mid(Item.SubItems(intColumn).Text, 1, InStr(Item.SubItems(intColumn).Text, " ") - 1))
							End If
						ElseIf lvw.ColumnsDecimals.Contains(intColumn.ToString) Then
							' Empty cells are written as empty text rather than passed to CDbl,
							' which would fail on them.
							Dim strDecimalPlaceFormat As String = Format(0, "f" & lvw.DecimalPlaces).ToString()
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strDecimalPlaceFormat
							If Item.SubItems(intColumn).Text = String.Empty Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Item.SubItems(intColumn).Text))
							End If
						ElseIf lvw.ColumnsMoney.Contains(intColumn.ToString) Then
							Dim strCurrencyFormat As String
							If Variables.TELLERASettings.SingleCurrency Then
								strCurrencyFormat = Format(0, TELLERA.Common.Globals.Functions.CurrencyFormat(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol, CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol))).ToString()
							Else
								strCurrencyFormat = Format(0, "n2").ToString.Replace(",", ".")
							End If
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strCurrencyFormat
							If Item.SubItems(intColumn).Text = String.Empty Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
							Else
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Item.SubItems(intColumn).Text))
							End If
						ElseIf lvw.ColumnsPercentages.Contains(intColumn.ToString) Then
							Dim strPercentFormat As String = Format(0, "p" & lvw.DecimalPlaces).ToString()
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = strPercentFormat
							If Item.SubItems(intColumn).Text = String.Empty Then
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
							Else
								' After TrimDecimal, the percent text is converted to a number and
								' divided by 100, so 25 is stored as 0.25 under the percent
								' format.
								sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CType(TELLERA.Common.Globals.Functions.TrimDecimal(Item.SubItems(intColumn).Text), Double) / 100)
							End If
						ElseIf lvw.ColumnsTimes.Contains(intColumn.ToString) _
						 Then
							sheetXLS.Cell(intRow, intColumn - intStartColumn).NumberFormat = Replace(Variables.TELLERAUser.FormatTime, "tt", "AM/PM")
							sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
						ElseIf IsNumeric(Item.SubItems(intColumn).Text) _
						 Then
							sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(CDbl(Item.SubItems(intColumn).Text))
						Else
							sheetXLS.Cell(intRow, intColumn - intStartColumn).SetValue(Item.SubItems(intColumn).Text)
						End If

						' Widths are measured on the raw sub-item text for every column type,
						' capped at 2000 characters as in the grid export.
						strText = Item.SubItems(intColumn).Text

						If strText.Length > 2000 _
						 Then
							strText = strText.Substring(0, 2000)
						End If

						szeStringSize = objGraphic.MeasureString(strText, fntColumnHeader)
						intWidth = szeStringSize.Width
						If sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width < CSng((intWidth / fltDPI * 1440)) Then
							If intWidth / fltDPI * 1440 > 25000 Then
								sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width = 25000
							Else
								sheetXLS.Columns(CType(intColumn - intStartColumn, Short)).Width = CInt(intWidth / fltDPI * 1440)
							End If
						End If

					Else
						intStartColumn += 1
					End If
				Next

				intRow += 1

			Next

			sprBook.Save(strFileLocation)

			If blnPromptToView Then
				If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
					Process.Start(strFileLocation)
				End If
			End If

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Fills cboArea with "(all)" followed by each distinct Area value from dvw, in first-seen
	''' order, and selects "(all)". Duplicates are found without regard to case through the
	''' upper-cased list, while the first spelling seen is the one shown, so "Rooms" and "ROOMS"
	''' yield one entry, "Rooms".
	''' </summary>
	Public Shared Sub SetAreas(ByVal dvw As DataView, ByRef cboArea As Controls.ComboBox)

		Try

			Dim drvArea As DataRowView
			Dim lstValues As List(Of String)
			Dim lstDefinedModules As List(Of String)

			lstValues = New List(Of String)

			lstDefinedModules = New List(Of String)

			cboArea.Items.Clear()

			For Each drvArea In dvw

				If Not lstValues.Contains(CStr(TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty))) _
				 AndAlso Not lstDefinedModules.Contains(CStr(TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty).ToUpper)) Then

					'if not Campus or Hoteling or Floor Plan then we add the area to the list, otherwise 
					'we only add it when the matching license is present
					If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERA_SchoolManagement) _
					 OrElse TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty) <> "Campus" Then
						If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERA_Hoteling) _
						 OrElse TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty) <> "Hoteling" Then
							If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERA_FloorPlan) _
							 OrElse TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty) <> "Floor Plan" Then
								lstDefinedModules.Add(CStr(TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty).ToUpper))
								lstValues.Add(CStr(TELLERA.Common.Globals.Functions.Nz(drvArea("Area"), String.Empty)))
							End If
						End If
					End If

				End If

			Next

			' "(all)" is item 0, the item selected at the end.
			cboArea.Items.Add("(all)")

			For Each strArea As String In lstValues
				cboArea.Items.Add(strArea)
			Next

			cboArea.SelectedIndex = 0

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Focuses the first data row whose ID column equals objValue.
	''' </summary>
	Public Shared Sub SelectGridViewRow(ByVal gvData As GridView, ByVal objValue As Object)
		SelectGridViewRow(gvData, "ID", objValue)
	End Sub

	''' <summary>
	''' Scans row handles in display order, skips group rows, and focuses the first data row whose
	''' strColumnName value equals objValue under Visual Basic's late-bound = comparison. When no
	''' row matches, the focus does not move.
	''' </summary>
	Public Shared Sub SelectGridViewRow(ByVal gvData As GridView, ByVal strColumnName As String, ByVal objValue As Object)

		Try

			For intRow As Integer = 0 To gvData.RowCount - 1
				If gvData.IsDataRow(intRow) Then
					If gvData.GetDataRow(intRow).Item(strColumnName) = objValue Then
						gvData.FocusedRowHandle = intRow
						Exit Sub
					End If
				End If
			Next

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Public Shared Sub SelectGridViewRows(ByVal gvData As GridView, ByVal gintIDs As List(Of Integer))
		SelectGridViewRows(gvData, "ID", gintIDs)
	End Sub

	''' <summary>
	''' Clears the selection, then selects every data row whose key, converted with CInt, is in
	''' gintIDs, and focuses the first of them in display order. An empty list leaves nothing
	''' selected.
	''' </summary>
	Public Shared Sub SelectGridViewRows(ByVal gvData As GridView, ByVal strColumnName As String, ByVal gintIDs As List(Of Integer))

		Try

			Dim blnFirstSelect As Boolean

			gvData.ClearSelection()

			For intRow As Integer = 0 To gvData.RowCount - 1
				If gvData.IsDataRow(intRow) Then
					If gintIDs.Contains(CInt(gvData.GetDataRow(intRow).Item(strColumnName))) Then
						gvData.SelectRow(intRow)
						If blnFirstSelect = False Then
							blnFirstSelect = True
							gvData.FocusedRowHandle = intRow
						End If
					End If
				End If
			Next

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' CustomColumnDisplayText handler attached by SetGridView. For columns formatted "c2" in a
	''' view that has Symbol and TrailingSymbol columns, each cell is shown with its own row's
	''' symbol and symbol position, so rows in different currencies each show their own symbol.
	''' Errors are ignored, which leaves the default text.
	''' </summary>
	Public Shared Sub GridViewCurrency_CustomColumnDisplayText(ByVal sender As Object _
	 , ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)

		Try

			If e.Column.DisplayFormat.FormatString = "c2" _
			 AndAlso CType(sender, GridView).Columns("Symbol") IsNot Nothing _
			  AndAlso CType(sender, GridView).Columns("TrailingSymbol") IsNot Nothing Then
				' GetListSourceRowCellValue reads by data-source row index, so the symbol comes
				' from the same underlying row even when the view is sorted or filtered.
				e.DisplayText = Format(e.Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CType(sender, GridView).GetListSourceRowCellValue(e.ListSourceRowIndex, "Symbol").ToString, CBool(CType(sender, GridView).GetListSourceRowCellValue(e.ListSourceRowIndex, "TrailingSymbol"))))
			End If

		Catch ex As Exception
		End Try

	End Sub

	''' <summary>
	''' Applies a DXGridSettings object to a GridView: a visibility limit, formats per column
	''' category, hidden columns, captions, memo editors for long-text columns and best-fit widths,
	''' all between BeginUpdate and EndUpdate. The column lists in the settings are indexes into
	''' gvData.Columns, so they must match the grid's current column order.
	''' </summary>
	Public Shared Sub SetGridView(ByVal gvData As GridView, ByVal objSettings As DXGridSettings)

		Try

			'don't do this if the grid hasn't been populated with any columns yet
			If gvData.Columns.Count = 0 Then
				Exit Sub
			End If

			gvData.BeginUpdate()

			gvData.OptionsSelection.MultiSelect = objSettings.MultiSelect

			' Existing repository items are cleared on each call, then a single memo editor is
			' added for the auto-height columns further down.
			gvData.GridControl.RepositoryItems.Clear()

			Dim rieMemo As RepositoryItemMemoEdit = TryCast(gvData.GridControl.RepositoryItems.Add("MemoEdit"), RepositoryItemMemoEdit)

			' Columns past ColumnsVisible are hidden: with ColumnsVisible 5 and 8 columns, indexes
			' 5, 6 and 7 are hidden.
			If gvData.Columns.Count > objSettings.ColumnsVisible Then
				For i As Integer = objSettings.ColumnsVisible + 1 To gvData.Columns.Count
					gvData.Columns(i - 1).Visible = False
				Next
			End If

			'style format conditions are causing problems in devexpress v2 when we use highlight duplicates
			'the problem comes when this expression is done on the filtered data only. We get an error message
			'out of memory. In v2 we set it to update at refresh, in v3 you can set what dataview it's supposed to uyse
			'which is set to all data - but will be slower performance (which is more likely given the whole reason
			'for the use of the datview package in TELLERA.
			gvData.FormatConditions.Clear()
			' Rows whose Active field is 0 or 'No' are drawn in red italics, based on the grid's
			' own font.
			Dim scInactive As New DevExpress.XtraGrid.StyleFormatCondition()
			scInactive.Appearance.ForeColor = Color.Red
			scInactive.Appearance.Font = New Font(gvData.GridControl.Font, FontStyle.Italic)
			scInactive.Appearance.Options.UseForeColor = True
			scInactive.Appearance.Options.UseFont = True
			scInactive.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
			' Provide an expression to be calculated for each row. 
			scInactive.Expression = "[Active] = 0 OR [Active] = 'No'"
			gvData.FormatConditions.Add(scInactive)

			' The Tab key moves between cells only when the grid is editable.
			gvData.OptionsNavigation.UseTabKey = gvData.OptionsBehavior.Editable

			' With more than one visible column the group panel shows and columns keep their own
			' widths; otherwise the single column is stretched to the view.
			If objSettings.ColumnsVisible > 1 Then
				gvData.OptionsView.ShowGroupPanel = True
				gvData.OptionsView.ColumnAutoWidth = False
			Else
				gvData.OptionsView.ColumnAutoWidth = True
			End If

			' Group footers show only for expanded groups unless a money, number or decimal column
			' is configured, which switches them to always visible in the loops below.
			gvData.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded

			gvData.BestFitMaxRowCount = 50

			' The per-row currency handler is attached only when money columns exist and the data
			' has Symbol and TrailingSymbol columns; it acts on the "c2" columns set in the loop
			' below.
			If Not objSettings.MoneyColumns.Count = 0 AndAlso gvData.Columns("Symbol") IsNot Nothing AndAlso gvData.Columns("TrailingSymbol") IsNot Nothing Then
				AddHandler gvData.CustomColumnDisplayText, AddressOf GridViewCurrency_CustomColumnDisplayText
			End If

			For Each intColumnIndex As Integer In objSettings.MoneyColumns
				gvData.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
				' Copying the display format into the group format keeps group rows and cells
				' formatted alike.
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "c2"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
			Next

			For Each intColumnIndex As Integer In objSettings.PercentColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "p2"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
			Next

			For Each intColumnIndex As Integer In objSettings.DateTimeColumns

				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = objSettings.DateTimeFormat
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				' Date-like columns group by exact value and filter by displayed text through a
				' value list, so the filter choices match what the column shows.
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.DateColumns

				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = objSettings.DateFormat
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.TimeColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = objSettings.TimeFormat
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			' Day, month and year columns show only part of the date: "dddd" gives the day name,
			' "MMMM" the month name, "yyyy" the year and "MMMM yyyy" the month and year.
			For Each intColumnIndex As Integer In objSettings.DayColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "dddd"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.MonthColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "MMMM"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.YearColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "yyyy"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.MonthAndYearColumns
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "MMMM yyyy"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
				gvData.Columns(intColumnIndex).GroupInterval = ColumnGroupInterval.Value
				gvData.Columns(intColumnIndex).FilterMode = ColumnFilterMode.DisplayText
				gvData.Columns(intColumnIndex).OptionsFilter.FilterPopupMode = FilterPopupMode.List
			Next

			For Each intColumnIndex As Integer In objSettings.NumberColumns
				gvData.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
				' Number columns show whole numbers with "f0", so 12.6 shows as 13.
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "f0"
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
			Next

			For Each intColumnIndex As Integer In objSettings.DecimalColumns
				gvData.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
				gvData.Columns(intColumnIndex).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
				gvData.Columns(intColumnIndex).DisplayFormat.FormatString = "f" & objSettings.DecimalPlaces
				gvData.Columns(intColumnIndex).GroupFormat.FormatType = gvData.Columns(intColumnIndex).DisplayFormat.FormatType
				gvData.Columns(intColumnIndex).GroupFormat.FormatString = gvData.Columns(intColumnIndex).DisplayFormat.FormatString
			Next

			' Hidden columns are applied after all formatting, so they stay hidden even when they
			' also fall within ColumnsVisible or a category list.
			For Each intColumnIndex As Integer In objSettings.HiddenColumns
				gvData.Columns(intColumnIndex).Visible = False
			Next

			'call the stored property caption if it exists
			For Each gdgcCaption As DXGridCaption In objSettings.Captions
				' Captions are matched by column name rather than by index.
				gvData.Columns(gdgcCaption.ColumnName).Caption = gdgcCaption.Caption
			Next

			' Four fixed field names are added to the settings' list before matching. Any column
			' within the visible limit whose FieldName is in the list gets the memo editor and a
			' 400-pixel maximum width, and turns on automatic row height for the whole view.
			Dim astrAutoRowHeightColumns As List(Of String) = objSettings.AutoRowHeightColumns
			astrAutoRowHeightColumns.Add("Selections")
			astrAutoRowHeightColumns.Add("Notes")
			astrAutoRowHeightColumns.Add("Special Instructions")
			astrAutoRowHeightColumns.Add("Value")

			For intColumn As Integer = 0 To Math.Min(objSettings.ColumnsVisible, gvData.Columns.Count) - 1
				Dim strColumnName As String = gvData.Columns(intColumn).FieldName
				If astrAutoRowHeightColumns.Contains(strColumnName) Then
					gvData.OptionsView.RowAutoHeight = True
					gvData.Columns(intColumn).ColumnEdit = rieMemo
					gvData.Columns(intColumn).MaxWidth = 400
				End If
			Next

			' Best fit measures at most 50 rows, the BestFitMaxRowCount set earlier, which bounds
			' its cost on large grids.
			gvData.BestFitColumns()

			gvData.EndUpdate()

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Binds the data when it is given, sets the paper size and margins from the user's paper
	''' setting, and opens a ReportPreviewForm. The preview becomes an MDI child of the calling
	''' form's MDI parent, or of DataAccessComponent.BaseForm when no form is given. The wait cursor
	''' is reset in Finally even when an error is reported.
	''' </summary>
	Public Shared Sub RunReport(ByVal frmGeneric As GenericForm, ByVal rptReport As ActiveReport, ByVal dvwReportData As DataView)

		Try

			Dim objMargins As DataDynamics.ActiveReports.Document.Margins
			Dim frmPreview As ReportPreviewForm

			Cursor.Current = Cursors.WaitCursor

			If Not dvwReportData Is Nothing Then
				rptReport.DataSource = dvwReportData
			End If

			' A4 gets 0.25 on every side; any other setting uses Letter with 0.5, 0.25, 0.4 and
			' 0.25 in the Margins constructor's order.
			If Variables.TELLERAUser.PaperSize = Constants.PaperSize.A4 Then
				objMargins = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
				rptReport.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
			Else
				objMargins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
				rptReport.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
			End If

			rptReport.PageSettings.Margins = objMargins

			frmPreview = New ReportPreviewForm(rptReport)

			If Not frmGeneric Is Nothing Then
				frmPreview.MdiParent = frmGeneric.MdiParent
			Else
				frmPreview.MdiParent = DataAccessComponent.BaseForm
			End If

			frmPreview.Show()

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try

	End Sub

#End Region


End Class
