' TELLERA Libraries
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' Lets the user tick rows of a DataView supplied by the caller and returns the IDs of the ticked
''' rows as an XML string. The constructor stores the view. Load binds the view to the grid, applies
''' the user's date and time formats and the configured room title, then clears every checkbox.
''' Select All and Unselect All set the first column on all rows. OK writes the ID of each ticked
''' row into a one-table DataSet, stores its XML for CrossListDates and closes with DialogResult OK.
''' </summary>
Public Class frmCrossListDates
    Inherits GenericForm

    ''' <summary>
    ''' Bound directly as the grid's data source, so its rows supply the ID cells read back on OK.
    ''' </summary>
    Private dvwCrossListDates As DataView
    ''' <summary>
    ''' Stays Nothing until SetCrossListDates completes, so callers should read CrossListDates only
    ''' after the dialog returns OK.
    ''' </summary>
    Private strCrossListDates As String

    Public Sub New(ByVal dvw As DataView)
        MyBase.New()
        Me.InitializeComponent()
        Me.dvwCrossListDates = dvw
    End Sub

    Public ReadOnly Property CrossListDates() As String
        Get
            Return strCrossListDates
        End Get
    End Property

    ' Form control change events
    Private Sub frmCrossListDates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No DialogResult is set here, so a modally shown form reports Cancel and CrossListDates
        ' is left unchanged.
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call SetCrossListDates()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        Call UnselectAll()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Call SelectAll()
    End Sub

    Private Sub FillForm()
        Try
            ' Initialize main datGrid
            dgvCrossListDates.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvCrossListDates.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Fill main datagrid
            dgvCrossListDates.DataSource = dvwCrossListDates

            ' Override RoomType column header to use term defined in User Settings
            dgvCrossListDates.Columns(9).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Type"

            ' Set column widths, if not set in User Settings
            If Not dgvCrossListDates.ColumnsSaved Then
                ' Only sized when no saved layout exists, so widths kept in User Settings are not
                ' overwritten.
                dgvCrossListDates.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Every row starts unticked, so the result holds only rows the user explicitly
            ' selects.
            Call UnselectAll()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SelectAll()
        Try
            For Each R As DataGridViewRow In dgvCrossListDates.Rows
                ' Column 0 is the selection flag that SetCrossListDates tests on OK.
                R.Cells(0).Value = True
            Next

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub UnselectAll()
        Try
            For Each R As DataGridViewRow In dgvCrossListDates.Rows
                R.Cells(0).Value = False
            Next

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetCrossListDates()
        Dim dstCrossListDates As DataSet
        Dim tblDates As DataTable
        Dim rowDate As DataRow

        Try
            ' Build CrossListDates DataTable
            dstCrossListDates = New DataSet("CrossListDates")
            tblDates = dstCrossListDates.Tables.Add("Data")
            ' Attribute mapping puts each ID on its row element, e.g. ticked rows with IDs 5 and 8
            ' give <CrossListDates><Data ID="5"/><Data ID="8"/></CrossListDates>.
            tblDates.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            For Each R As DataGridViewRow In dgvCrossListDates.Rows
                If (R.Cells(0).Value = True) Then

                    ' Create row
                    rowDate = tblDates.NewRow
                    rowDate("ID") = R.Cells("ID").Value

                    ' Add row to table
                    tblDates.Rows.Add(rowDate)
                End If
            Next

            ' Taken before the DataSet is disposed; with no ticked rows the XML has no Data
            ' elements.
            strCrossListDates = dstCrossListDates.GetXml

            ' Clean up...
            dstCrossListDates.Dispose()
            tblDates.Dispose()

            ' Reached only if building the XML succeeded; on an exception the handler runs and the
            ' form stays open.
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
