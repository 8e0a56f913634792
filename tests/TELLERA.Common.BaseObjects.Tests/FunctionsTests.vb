' A two-row table carries its own currency symbol and a flag telling whether the symbol trails.
' SetGridView formats column 0 as money, and then the grid is sorted in reverse, so each amount
' must keep the format of its own row.
Imports System.Globalization
Imports System.Threading
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' The grid layout that Functions.SetGridView puts on a DevExpress grid view.
''' </summary>
Public Class FunctionsTests

    <Fact>
    Public Sub MoneyShowsItsOwnRowsCurrencyAfterSorting()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Variables.TELLERAUser.SetDateTimeFormats()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Amount", GetType(Decimal))
        tbl.Columns.Add("Symbol", GetType(String))
        tbl.Columns.Add("TrailingSymbol", GetType(Boolean))
        tbl.Rows.Add(10D, "$", False)
        tbl.Rows.Add(20D, "EUR", True)

        Using grd As New DevExpress.XtraGrid.GridControl
            Dim gv As New DevExpress.XtraGrid.Views.Grid.GridView
            grd.MainView = gv
            grd.DataSource = New DataView(tbl)
            ' ColumnsVisible covers all three table columns, and column 0 (Amount) is marked as
            ' money by its index.
            Dim objSettings As New DXGridSettings With {.ColumnsVisible = 3}
            objSettings.MoneyColumns.Add(0)
            Functions.SetGridView(gv, objSettings)
            gv.Columns("Amount").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            ' Display text is read by visible row handle after the refresh, so handle 0 is now the
            ' 20 EUR row, with its symbol trailing, and handle 1 is the $10 row, with its symbol
            ' leading.
            gv.RefreshData()

            Assert.Equal("20.00 EUR", gv.GetRowCellDisplayText(0, "Amount"))
            Assert.Equal("$10.00", gv.GetRowCellDisplayText(1, "Amount"))
        End Using
    End Sub

End Class
