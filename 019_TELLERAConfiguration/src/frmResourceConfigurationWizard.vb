' A two-page wizard that applies chosen property changes to many resources of one category in a
' single save. The first page has a checkbox for each property, and each checkbox enables that
' property's input. The second page lists the category's resources so the user can pick which ones
' to change. Every checkbox, combo, picker or radio change calls EnableNext, which decides for the
' visible page whether Next or Finish may be pressed. Next swaps the pages, and Finish calls
' SaveProperties, which sends only the checked properties plus the selected resource IDs as XML to
' one stored procedure, then closes the form with OK.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmResourceConfigurationWizard
	''' <summary>
	''' Set once in the constructor; FillForm uses it to load groupings and Resources uses it to
	''' load the resource list.
	''' </summary>
	Private intCategoryID As Integer

	Private Sub frmResourceConfigurationWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		FillForm()
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	Private Sub chkAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAccount.CheckedChanged
		cboAccount.Enabled = chkAccount.Checked
		EnableNext()
	End Sub

	Private Sub chkGrouping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrouping.CheckedChanged
		cboGrouping.Enabled = chkGrouping.Checked
		EnableNext()
	End Sub

	Private Sub chkServes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServes.CheckedChanged
		numServes.Enabled = chkServes.Checked
		EnableNext()
	End Sub

	Private Sub chkMinQuantity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinQuantity.CheckedChanged
		numMinQuantity.Enabled = chkMinQuantity.Checked
		EnableNext()
	End Sub

	Private Sub chkAvailableOnWeb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAvailableOnWeb.CheckedChanged
		Try
			' Express checkout can only be set while available-on-web is also being set to Yes;
			' unchecking clears it so SaveProperties never sends an express checkout value without
			' the web setting.
			pnlAvailableOnWeb.Enabled = chkAvailableOnWeb.Checked
			If chkAvailableOnWeb.Checked = False Then
				chkExpressCheckout.Checked = False
				chkExpressCheckout.Enabled = False
			Else
				chkExpressCheckout.Enabled = rdoAvailableOnWebYes.Checked
			End If
			EnableNext()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub chkExpressCheckout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpressCheckout.CheckedChanged
		pnlExpressCheckout.Enabled = chkExpressCheckout.Checked
		EnableNext()
	End Sub

	Private Sub chkInternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInternal.CheckedChanged
		pnlInternal.Enabled = chkInternal.Checked
		EnableNext()
	End Sub

	Private Sub chkActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActive.CheckedChanged
		pnlActive.Enabled = chkActive.Checked
		EnableNext()
	End Sub

	Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
		MovePrevious()
	End Sub

	''' <summary>
	''' One handler for both combos, on committed selection and on validation, so typing a value
	''' also refreshes the Next button.
	''' </summary>
	Private Sub cboGrouping_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGrouping.SelectionChangeCommitted, cboGrouping.SelectedValueValidated, cboAccount.SelectedValueValidated, cboAccount.SelectionChangeCommitted
		EnableNext()
	End Sub

	Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
		MoveNext()
	End Sub

	Private Sub pikResources_Updated() Handles pikResources.Updated
		EnableNext()
	End Sub

	Private Sub rdoAvailableOnWebYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAvailableOnWebYes.CheckedChanged
		'if changing to yes - enable available at checkout
		Try
			' Switching to No, or any state where the web checkbox is off, unchecks express
			' checkout, which in turn disables its panel through its own CheckedChanged.
			If chkAvailableOnWeb.Checked AndAlso rdoAvailableOnWebYes.Checked Then
				chkExpressCheckout.Enabled = True
			Else
				chkExpressCheckout.Checked = False
				chkExpressCheckout.Enabled = False
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Public Sub New(ByVal intCategory As Integer, ByVal strCategory As String)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		intCategoryID = intCategory
		' The category name only labels the window; the ID alone drives the data queries.
		Me.Text = "Resource Configuration Wizard (" & strCategory & ")"

	End Sub

#Region "Form/Wizard Control Functions"
	Private Sub FillForm()
		Try
			' Groupings are filtered by this category, while accounts are not.
			cboGrouping.DataSource = List.CategoryGroups(intCategoryID, True, False)
			cboAccount.DataSource = List.Accounts(True)
			' Items must be assigned before FillItems so the picker has rows to draw; the same
			' view is later filtered by EnableNext and GetResources.
			pikResources.Items = Resources()
			pikResources.FillItems()
		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub EnableNext()
		Try
			' Starts as enabled, and each failed rule below turns it off, so one failing rule is
			' enough to block the button.
			Dim blnEnabled As Boolean = True

			If pnlProperties.Visible = True Then
				'all unchecked no execute
				If chkGrouping.Checked = False AndAlso chkAccount.Checked = False AndAlso chkServes.Checked = False AndAlso chkMinQuantity.Checked = False AndAlso chkInternal.Checked = False AndAlso chkAvailableOnWeb.Checked = False AndAlso chkExpressCheckout.Checked = False AndAlso chkActive.Checked = False Then
					blnEnabled = False
				End If

				'dropdown check grouping
				If chkGrouping.Checked = True Then
					' A checked property whose combo still holds the empty choice blocks Next, so
					' no null ID reaches SaveProperties.
					If cboGrouping.CheckValueSelected = Common.Constants.EMSIDNothing Then blnEnabled = False
				End If

				'dropdown check account
				If chkAccount.Checked = True Then
					If cboAccount.CheckValueSelected = Common.Constants.EMSIDNothing Then blnEnabled = False
				End If
			Else
				'property page is hidden - must have resources selected
				With pikResources.Items
					' The filter is applied to the shared view only to count selected rows, and it
					' is reset afterwards so the picker and later loops see every row again.
					.RowFilter = "Selected <> 0"
					If .Count = 0 Then
						blnEnabled = False
					End If

					.RowFilter = String.Empty 'clean up.
				End With
			End If

			btnNext.Enabled = blnEnabled
		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub MoveNext()
		Try
			' The properties panel being visible is the only marker of being on page one; there is
			' no separate page counter.
			If pnlProperties.Visible = True Then
				pnlResources.Visible = True
				pnlProperties.Visible = False
				btnPrevious.Visible = True
				' The button becomes Finish on page two; MovePrevious restores the Next text, so
				' the two methods must stay in step.
				btnNext.Text = "&Finish"
				EnableNext()
			Else
				SaveProperties()
			End If
		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub MovePrevious()
		Try
			pnlResources.Visible = False
			pnlProperties.Visible = True
			btnNext.Text = "&Next >"
			btnPrevious.Visible = False
			EnableNext()
		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try
	End Sub
#End Region

	Private Sub SaveProperties()
		Try
			'find out if we should offer the remove references to rooms message
			Dim boolRemoveReferences As Boolean
			Dim boolAsk As Boolean = False
			' The removal question only matters when resources are being made inactive.
			If chkActive.Checked = True AndAlso rdoActiveNo.Checked = True Then
				'Iterate through the listview and look for any room items that are currently actively checked as included.  If we find one, break iteration
				For Each drvResource As DataRowView In pikResources.Items
					If drvResource("TiedToFeature") <> 0 Then
						boolAsk = True 'user has 1 resource selected - determine if it is on a feature
						Exit For
					End If
				Next
			End If

			'if we found one user is checked and on a feature, then ask if we should/shouldn't remove. Otherwise skip the question
			If boolAsk Then
				If MessageBox.Show("Do you want to remove references to the selected Resources on " & Variables.TELLERASettings.RoomTitleSingular & " Features now that they are Inactive?", "Remove References", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
					' Stays False when the user answers No or when no question was asked.
					boolRemoveReferences = True
				End If
			End If

			Dim objData As New DataAccessComponent
			Dim objParams As SqlClient.SqlParameterCollection = objData.ParameterCollection
			Try

			' Each checked property adds a Set flag plus its value, and an unchecked one adds
			' neither, so the procedure can leave those fields unchanged.
			With objParams
				If chkGrouping.Checked Then
					.Add("@SetGrouping", SqlDbType.Bit).Value = True
					.Add("@GroupingID", SqlDbType.Int).Value = cboGrouping.SelectedValue
				End If

				If chkAccount.Checked Then
					.Add("@SetAccount", SqlDbType.Bit).Value = True
					.Add("@AccountID", SqlDbType.Int).Value = cboAccount.SelectedValue
				End If

				If chkServes.Checked Then
					.Add("@SetServes", SqlDbType.Bit).Value = True
					.Add("@Serves", SqlDbType.Float).Value = numServes.Value
				End If

				If chkMinQuantity.Checked Then
					.Add("@SetMinQuantity", SqlDbType.Bit).Value = True
					.Add("@MinQuantity", SqlDbType.Float).Value = numMinQuantity.Value
				End If

				If chkInternal.Checked Then
					.Add("@SetInternal", SqlDbType.Bit).Value = True
					.Add("@Internal", SqlDbType.Bit).Value = rdoInternalYes.Checked
				End If

				If chkAvailableOnWeb.Checked Then
					.Add("@SetAvailableOnWeb", SqlDbType.Bit).Value = True
					.Add("@AvailableOnWeb", SqlDbType.Bit).Value = rdoAvailableOnWebYes.Checked
				End If

				If chkExpressCheckout.Checked Then
					.Add("@SetExpressCheckout", SqlDbType.Bit).Value = True
					.Add("@ExpressCheckout", SqlDbType.Bit).Value = rdoExpressCheckoutYes.Checked
				End If

				If chkActive.Checked Then
					.Add("@SetActive", SqlDbType.Bit).Value = True
					.Add("@Active", SqlDbType.Bit).Value = rdoActiveYes.Checked
					' Sent only together with Active, carrying the user's answer from above.
					.Add("@RemoveReferences", SqlDbType.Bit).Value = boolRemoveReferences
				End If

				' The resource list is always sent, whatever properties are chosen.
				.Add("@ResourceList", SqlDbType.Xml).Value = GetResources()
				.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
				.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			End With

			objData.Execute("tellera_CFG_ResourceConfiguration", objParams)
			Finally
				' Disposed even if Execute throws; the outer Catch then reports the error and the
				' form stays open without a success message.
				objData.Dispose()
			End Try
			objParams = Nothing

			' Reached only when Execute completed without an exception.
			MessageBox.Show("Resource Properties set successfully.", "Resource Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Builds XML from the selected picker rows: dataset Resources, table Data, ID mapped as an
	''' attribute. For example, selected IDs 5 and 9 give Resources containing two Data elements
	''' with ID="5" and ID="9".
	''' </summary>
	Private Function GetResources() As String
		With pikResources.Items
			Dim ds As New DataSet("Resources")
			Dim dt As DataTable = ds.Tables.Add("Data")
			Dim dc As DataColumn = dt.Columns.Add("ID", System.Type.GetType("System.String"))
			dc.ColumnMapping = System.Data.MappingType.Attribute

			' The filter narrows the enumeration below to selected rows only.
			.RowFilter = "Selected <> 0"  'only send selected resources; no need even to check available/preselected unchanged is nothing changed
			For Each drv As DataRowView In pikResources.Items
				Dim dr As DataRow = dt.NewRow
				dr("ID") = drv("ID")
				dt.Rows.Add(dr)
			Next
			' Reset so the picker shows every resource again if saving fails and the form stays
			' open.
			.RowFilter = String.Empty 'clean up.

			GetResources = ds.GetXml()
		End With
	End Function

	''' <summary>
	''' Returns the category's resources as a view; other methods rely on its ID, Selected and
	''' TiedToFeature columns.
	''' </summary>
	Private Function Resources() As DataView
		Dim objData As New DataAccessComponent
		Try
			Dim objParams As SqlClient.SqlParameterCollection = objData.ParameterCollection

			objParams.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

			Resources = objData.Retrieve("tellera_CFG_ResourceConfiguration_Resources", "Description", objParams)
			objParams = Nothing
		Finally
			' Disposed even if Retrieve throws; with no Catch here, the exception reaches
			' FillForm's handler.
			objData.Dispose()
		End Try
	End Function


End Class
