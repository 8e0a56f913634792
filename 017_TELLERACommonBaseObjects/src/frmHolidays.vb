Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Globals
Imports System.Windows.Forms

Public Class frmHolidays


    '**************************************************************************************************
    '* Form Events
    '**************************************************************************************************

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Close the form
        Me.Close()
    End Sub

    Private Sub frmHolidays_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        'Show the form while it loads data
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub dgvHolidays_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvHolidays.SelectionChanged

        Try

            'Check for no selected row
            If dgvHolidays.RowSelected Is Nothing Then
                txtNotes.Text = String.Empty
            Else
                ' Index 4 refers to the column set after that removal; Nz shows an empty box when
                ' the notes value is null.
                txtNotes.Text = Nz(dgvHolidays.RowSelected.Cells(4).Value, String.Empty)
            End If

        Catch ex As Exception

            'Handle the error
            ErrorHandler(ex)

        End Try

    End Sub


    '**************************************************************************************************
    '* Form Functions
    '**************************************************************************************************

    Public Sub New()

        'This call is required by the Windows Form Designer.
        Call InitializeComponent()

    End Sub

    Public Sub New(ByVal dteDate As Date)

        'Call the other constructor
        Me.New(dteDate, -1)

    End Sub

    Public Sub New(ByVal dteDate As Date, ByVal intBuildingID As Integer)

        'Call the default constructor
        Me.New()

        'Set the date
        dteDate = DateSerial(Year(dteDate), Month(dteDate), DateAndTime.Day(dteDate))

        ' The same date is passed as both start and end, so only that single day is listed.
        dim dvwHolidays as DataView = List.Holidays(intBuildingID, dteDate, dteDate)
        ' The first column is removed from the underlying table itself, so every view of that
        ' table loses it, and the grid column and cell indexes below count from the remaining
        ' columns.
        dvwHolidays.Table.Columns.Remove(dvwHolidays.Table.Columns(0))

        'Set the title
        Me.Text = "Special Dates (" & Format(dteDate, TELLERAUser.FormatDateShortPlusDay) & ")"

        'Fill the dgvHolidays
        Me.dgvHolidays.DataSource = dvwHolidays

        'Set the header text
        dgvHolidays.Columns(0).HeaderText = "Special Date" & " (" & dgvHolidays.Rows.Count & ")"
        If dgvHolidays.Rows.Count > 0 Then dgvHolidays.Rows(0).Selected = True

    End Sub


End Class
