' Edits a Calculation object through a form: FillForm copies the object's properties into the
' controls, GetFieldValues writes the controls back onto the same object, and SetFieldDataSources
' fills the account and currency combo lists. The base class holds the object as TELLERAObject,
' and each method casts it back to Calculation.
Imports System.ComponentModel
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmCalculationEdit

    Public Sub New(ByVal objCalculation As Calculation)
        MyBase.New(objCalculation)
        InitializeComponent()
    End Sub

    Protected Overrides Sub FillForm()
        Try
            ' The wait cursor is reset in Finally even when loading throws, and
            ' Functions.ErrorHandler handles the error instead of letting it propagate.
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            txtDescription.Text = CType(TELLERAObject, Calculation).Description
            txtTaxRate.Value = CType(TELLERAObject, Calculation).TaxRate
            cboAccount.SelectedValue = CType(TELLERAObject, Calculation).AccountID
            cboCurrencySymbol.SelectedValue = CType(TELLERAObject, Calculation).CurrencySymbolID
            txtSequence.Value = CType(TELLERAObject, Calculation).Sequence
            txtMinimumCharge.Value = CType(TELLERAObject, Calculation).MinimumCharge
            chkBase.Checked = CType(TELLERAObject, Calculation).Base
            chkIncludeInTotal.Checked = CType(TELLERAObject, Calculation).IncludeInTotal
        Catch e As System.Exception
            Functions.ErrorHandler(e)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        ' verify and fill values
        MyBase.GetFieldValues()

        CType(TELLERAObject, Calculation).Description = txtDescription.Text
        CType(TELLERAObject, Calculation).TaxRate = txtTaxRate.Value
        CType(TELLERAObject, Calculation).AccountID = CInt(cboAccount.CheckValueSelected())
        CType(TELLERAObject, Calculation).CurrencySymbolID = CInt(cboCurrencySymbol.CheckValueSelected())
        ' CInt rounds a fractional value to the nearest even integer on ties, so 2.5 becomes 2 and
        ' 3.5 becomes 4.
        CType(TELLERAObject, Calculation).Sequence = CInt(txtSequence.Value)
        CType(TELLERAObject, Calculation).MinimumCharge = txtMinimumCharge.Value
        CType(TELLERAObject, Calculation).Base = chkBase.Checked
        CType(TELLERAObject, Calculation).IncludeInTotal = chkIncludeInTotal.Checked
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboAccount.DataSource = TELLERA.Common.List.Accounts(True)
        ' The currency list is built from the object's stored CurrencySymbolID, not from the
        ' combo's current selection.
        cboCurrencySymbol.DataSource = TELLERA.Common.List.Currencies(CType(TELLERAObject, Calculation).CurrencySymbolID)
    End Sub

End Class
