' A wizard form that takes the user through four panels (currency, buildings, categories,
' calculations) and then applies the chosen currency to every checked building, category and
' calculation in one stored procedure call. MoveNext and MovePrevious find the current step by
' testing panel visibility from the last panel back to the first, and each move shows one panel
' and hides the rest. EnableNext runs after every step change and every selection change to decide
' whether Next/Finish can be clicked. On the last panel, Next calls UpdateCurrencies instead of
' moving. Each procedure sends its exceptions to the shared error handler, so a failure leaves the
' form open.
Imports TELLERA.Common

Public Class frmCurrencyConfigurationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Events "

    ''' <summary>
    ''' The currency list and the three picker lists are loaded before any step logic runs;
    ''' EnableNext later reads the picker tables.
    ''' </summary>
    Private Sub frmCurrencyConfigurationWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    ''' <summary>
    ''' Handling both events keeps the Next button in step with the combo, whether the value was
    ''' picked from the list or validated after typing.
    ''' </summary>
    Private Sub cboCurrency_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectionChangeCommitted, cboCurrency.SelectedValueValidated
        EnableNext()
    End Sub

    ''' <summary>
    ''' One handler serves all three pickers, because the last-step rule counts the checked rows of
    ''' all of them together.
    ''' </summary>
    Private Sub pikBuildings_Updated() Handles pikBuildings.Updated, pikCategories.Updated, pikCalculations.Updated
        EnableNext()
    End Sub

#End Region

#Region " Procedures "

    ''' <summary>
    ''' Each picker's Items is later read through its Table with an ID and a Selected column, so the
    ''' lists assigned here must provide both.
    ''' </summary>
    Private Sub FillForm()
        Try
            lblBuildings.Text = Globals.Variables.TELLERASettings.BuildingTitlePlural
            cboCurrency.DataSource = List.Currencies()
            pikBuildings.Items = List.Buildings(False, False, True)
            pikCategories.Items = List.Categories(True, True, True, False, False, False, False)
            pikCalculations.Items = List.Calculations()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub MoveNext()
        Try
            ' Every forward move except the one onto the calculations panel keeps this label; only
            ' that move switches it to Finish.
            Dim nextText As String = "&Next >"
            ' On the last panel, Next makes no panel change. It runs the update and exits. If the
            ' user declines the confirmation, the wizard stays on this panel.
            If pnlCalculations.Visible Then
                UpdateCurrencies()
                Exit Sub
            ElseIf pnlCategories.Visible Then
                pnlCalculations.Visible = True
                pnlCategories.Visible = False
                pnlBuildings.Visible = False
                pnlCurrency.Visible = False
                nextText = "&Finish"
            ElseIf pnlBuildings.Visible Then
                pnlCalculations.Visible = False
                pnlCategories.Visible = True
                pnlBuildings.Visible = False
                pnlCurrency.Visible = False
            ElseIf pnlCurrency.Visible Then
                pnlCalculations.Visible = False
                pnlCategories.Visible = False
                pnlBuildings.Visible = True
                pnlCurrency.Visible = False
            End If

            btnNext.Text = nextText
            ' After any forward move there is an earlier step to return to.
            btnPrevious.Enabled = True

            EnableNext()

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub MovePrevious()
        Try
            If pnlCalculations.Visible Then
                pnlCalculations.Visible = False
                pnlCategories.Visible = True
                pnlBuildings.Visible = False
                pnlCurrency.Visible = False
            ElseIf pnlCategories.Visible Then
                pnlCalculations.Visible = False
                pnlCategories.Visible = False
                pnlBuildings.Visible = True
                pnlCurrency.Visible = False
            ElseIf pnlBuildings.Visible Then
                pnlCalculations.Visible = False
                pnlCategories.Visible = False
                pnlBuildings.Visible = False
                pnlCurrency.Visible = True
                ' Only a return to the first panel disables Previous.
                btnPrevious.Enabled = False
            End If

            ' Every backward move leaves the last panel, so the Finish label reverts.
            btnNext.Text = "&Next >"

            EnableNext()

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A currency is required on every panel. On the last panel at least one row must also be
    ''' checked across the three pickers. For example, 0 buildings, 2 categories and 0 calculations
    ''' still enables Finish.
    ''' </summary>
    Private Sub EnableNext()
        Try

            Dim value As Boolean = True

            Dim buildingView As New DataView(pikBuildings.Items.Table)
            Dim categoryView As New DataView(pikCategories.Items.Table)
            Dim calculationView As New DataView(pikCalculations.Items.Table)

            ' Rows whose Selected value is nonzero count as checked.
            buildingView.RowFilter = "Selected <> 0"
            categoryView.RowFilter = "Selected <> 0"
            calculationView.RowFilter = "Selected <> 0"

            If cboCurrency.CheckValueSelected() = Constants.EMSIDNothing Then
                value = False
            End If

            If pnlCalculations.Visible Then
                If calculationView.Count = 0 AndAlso categoryView.Count = 0 AndAlso buildingView.Count = 0 Then
                    value = False
                End If
            End If

            btnNext.Enabled = value

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub UpdateCurrencies()

        Try

            ' Button2 (No) is the default, so pressing Enter cancels. A No answer returns with
            ' nothing written and the form still open.
            If MessageBox.Show("Are you sure you want to set the Currency on the selected items to be '" & cboCurrency.Text & "'?", "Update Currency", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim dac As New DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

            Dim buildings As New List(Of Integer)
            Dim categories As New List(Of Integer)
            Dim calculations As New List(Of Integer)

            Dim buildingView As New DataView(pikBuildings.Items.Table)
            Dim categoryView As New DataView(pikCategories.Items.Table)
            Dim calculationView As New DataView(pikCalculations.Items.Table)

            buildingView.RowFilter = "Selected <> 0"
            categoryView.RowFilter = "Selected <> 0"
            calculationView.RowFilter = "Selected <> 0"

            ' Only the ID of each checked row is sent. A picker with nothing checked still yields
            ' an empty list, which is passed as XML.
            For Each drv As DataRowView In buildingView
                buildings.Add(CInt(drv("ID")))
            Next

            For Each drv As DataRowView In categoryView
                categories.Add(CInt(drv("ID")))
            Next

            For Each drv As DataRowView In calculationView
                calculations.Add(CInt(drv("ID")))
            Next

            parameters.Add("@CurrencyID", SqlDbType.Int).Value = cboCurrency.SelectedValue
            parameters.Add("@BuildingList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(buildings, "Buildings")
            parameters.Add("@CategoryList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(categories, "Categories")
            parameters.Add("@CalculationList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(calculations, "Calculations")

            ' One call applies the currency to all three lists at once.
            dac.Execute("tellera_ADM_UpdateCurrencies", parameters)

            dac.Dispose()
            dac = Nothing
            parameters = Nothing

            MessageBox.Show("Currency updated successfully.", "Update Currency", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after the call and the success message; an exception skips
            ' both.
            Me.Close()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
