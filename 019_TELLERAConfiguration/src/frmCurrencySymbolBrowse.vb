' Lists currency symbols in a browse form, filtered by the Active and Inactive check boxes, and
' uses the same filter for both the grid and the report. New items open frmCurrencySymbolEdit with
' a fresh CurrencySymbol; existing items open it only after the base edit step returns True.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class frmCurrencySymbolBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Protected Overrides Function EditItem() As Boolean

        ' A fresh CurrencySymbol is placed in TELLERAObject before the base call, so the CType
        ' that follows casts an object of the expected type.
        TELLERAObject = New CurrencySymbol

        If MyBase.EditItem Then
            Me.OpenItem(New frmCurrencySymbolEdit(CType(TELLERAObject, CurrencySymbol)))
        End If

    End Function

    Protected Overrides Sub NewItem()

        Me.OpenItem(New frmCurrencySymbolEdit(New CurrencySymbol))

    End Sub

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        ' These are assigned after MyBase.SetObjects, so they are the values left in place once
        ' setup returns.
        TELLERAObject = New CurrencySymbol
        Project = BrowseProject.None
        ListType = "Currencies"

    End Sub

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return ReportData.CurrencySymbols(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function GetListData() As System.Data.DataView
        ' Checking both boxes passes True twice, so active and inactive currencies are listed
        ' together.
        Return List.Currencies(chkActive.Checked, chkInactive.Checked)
    End Function

End Class
