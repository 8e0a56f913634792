' Checks how a bound grid hides and formats columns from index lists set before binding. Bookings
' supplies a seven-column view with two rows, and Shown applies the designer-style settings and
' shows the form. Each test then sets its lists, binds, and calls SetDataGridView before it reads
' column styles and formatted cells.
Imports TELLERA.Common
Imports TELLERA.Common.Controls

Public Class DataGridViewTests
    Inherits ControlTest

    Private Shared Function Bookings() As DataView
        Dim dtb As New DataTable
        dtb.Columns.Add("Event", GetType(String))
        dtb.Columns.Add("Date", GetType(Date))
        dtb.Columns.Add("Start", GetType(Date))
        dtb.Columns.Add("Price", GetType(Decimal))
        dtb.Columns.Add("Discount", GetType(Double))
        dtb.Columns.Add("Hours", GetType(Double))
        dtb.Columns.Add("ID", GetType(Integer))
        ' Date-only values sit in Date and times of day sit on a fixed base day in Start, so the
        ' same kind of column can be formatted either as a date or as a time.
        dtb.Rows.Add("Board meeting", New Date(2024, 3, 15), New Date(1900, 1, 1, 9, 30, 0), 125.5D, 0.1, 2.26, 7)
        dtb.Rows.Add("Training", New Date(2024, 3, 16), New Date(1900, 1, 1, 13, 0, 0), 80D, 0.0, 1.5, 8)
        Return dtb.DefaultView
    End Function

    ''' <summary>
    ''' A grid on a shown form, set up as the designers set it, without saved layouts.
    ''' </summary>
    Private Shared Function Shown(ByVal frm As Form, ByVal dgv As DataGridView, ByVal intColumnsVisible As Integer) As DataGridView
        dgv.SaveColumns = False
        dgv.ReadOnly = True
        dgv.DateFormat = "yyyy-MM-dd"
        dgv.TimeFormat = "HH:mm"
        ' ColumnsVisible caps how many leading columns may show; with 4, the columns at index 4
        ' and above are hidden.
        dgv.ColumnsVisible = intColumnsVisible
        frm.Controls.Add(dgv)
        frm.Show()
        Return dgv
    End Function

    <Fact>
    Public Sub DataSource_HidesTheListedColumnsAndThoseBeyondColumnsVisible()
        Using frm As New Form, dgv As New DataGridView
            Shown(frm, dgv, 4)
            dgv.HiddenColumns = New List(Of Integer) From {1}

            dgv.DataSource = Bookings()
            dgv.SetDataGridView()

            Assert.Equal(7, dgv.Columns.Count)
            ' Column 1 is hidden by HiddenColumns and columns 4 to 6 by ColumnsVisible = 4, which
            ' leaves 0, 2 and 3 visible.
            Assert.Equal({True, False, True, True, False, False, False}, dgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Visible).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DataSource_FormatsTheListedColumns()
        Using frm As New Form, dgv As New DataGridView
            Shown(frm, dgv, 7)
            dgv.DecimalPlaces = 1
            dgv.DateColumns = New List(Of Integer) From {1}
            dgv.TimeColumns = New List(Of Integer) From {2}
            dgv.MoneyColumns = New List(Of Integer) From {3}
            dgv.PercentColumns = New List(Of Integer) From {4}
            dgv.DecimalColumns = New List(Of Integer) From {5}
            dgv.SubduedColumns = New List(Of Integer) From {0}

            dgv.DataSource = Bookings()
            dgv.SetDataGridView()

            Assert.Equal("yyyy-MM-dd", dgv.Columns(1).DefaultCellStyle.Format)
            Assert.Equal("HH:mm", dgv.Columns(2).DefaultCellStyle.Format)
            Assert.Equal(Constants.TELLERACurrencyFormat, dgv.Columns(3).DefaultCellStyle.Format)
            Assert.Equal("p4", dgv.Columns(4).DefaultCellStyle.Format)
            Assert.Equal("f1", dgv.Columns(5).DefaultCellStyle.Format)
            Assert.Equal(SystemColors.ControlDarkDark, dgv.Columns(0).DefaultCellStyle.ForeColor)

            Assert.Equal("2024-03-15", dgv.Rows(0).Cells(1).FormattedValue)
            Assert.Equal("09:30", dgv.Rows(0).Cells(2).FormattedValue)
            ' Hours holds 2.26, and with DecimalPlaces 1 the f1 format shows it as 2.3.
            Assert.Equal("2.3", dgv.Rows(0).Cells(5).FormattedValue)
        End Using
    End Sub

End Class
