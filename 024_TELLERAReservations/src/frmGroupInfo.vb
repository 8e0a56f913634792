' Shows a read-only summary of one group, picked by the ID passed to the constructor. Load runs
' FillForm, which fills three grids: properties, user-defined fields and comments. GetProperties
' turns the single row returned by a stored procedure into Field/Value pairs, relabelling known
' columns with configured titles and setting the window caption from the group name. Comment rows
' are resized to fit only when their tab is selected.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports System.Data.SqlClient

Public Class frmGroupInfo
    Inherits GenericForm


    Private Sub frmGroupInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Rows are sized to fit all their cells' content each time the comments tab is chosen;
    ''' selecting other tabs does nothing.
    ''' </summary>
    Private Sub tabGroup_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tabGroup.SelectedIndexChanged
        Try
            If (tabGroup.SelectedTab Is tabComments) Then dgvComments.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every query on this form filters by this group ID; it is set only in the constructor, before
    ''' Load runs FillForm.
    ''' </summary>
    Private intGroupID As Integer

    Public Sub New(intGroup As Integer)
        InitializeComponent()
        intGroupID = intGroup
    End Sub

    Private Sub FillForm()
        Try
            dgvComments.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            dgvProperties.DataSource = GetProperties()

            dgvUDFs.DataSource = LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.Groups, intGroupID, False)
            Call TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)

            dgvComments.DataSource = LocalList.Comments(TELLERA.Common.Constants.ParentType.Groups, intGroupID, False)

            ' Clears the grid's default selection so no property row starts highlighted.
            dgvProperties.ClearSelection()
        Catch ex As Exception
            ' A failure here is reported through the shared handler, and any grids filled before
            ' it keep their data.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pivots one result row into a Field/Value table, one row per result column in column order.
    ''' For example, columns GroupName, Phone and PhoneLabel give two rows: the group title plus "
    ''' Name" with the name, and the PhoneLabel text with the phone number. If no rows come back, it
    ''' returns a view over an empty table with no columns; on error it returns Nothing.
    ''' </summary>
    Private Function GetProperties() As DataView

        Try
            Dim da As New TELLERA.Common.DataAccessComponent
            Dim parameters As SqlParameterCollection = da.ParameterCollection
            Dim column As DataColumn
            Dim dt As New DataTable("Data")
            parameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim dv As DataView = da.Retrieve("tellera_RES_Group_Properties", parameters)
            ' Only the first returned row is read, and any further rows are ignored.
            If dv.Count <> 0 Then
                Dim drv As DataRowView = dv(0)
                dt.Columns.Add("Field", Type.GetType("System.String"))
                dt.Columns.Add("Value", Type.GetType("System.String"))
                Dim drProperty As DataRow
                Dim boolExcludeColumn As Boolean

                For Each column In dv.Table.Columns
                    drProperty = dt.NewRow
                    boolExcludeColumn = False
                    Select Case column.ColumnName
                        Case "GroupName"
                            ' Nz turns a DBNull name into an empty caption rather than failing.
                            Me.Text = Nz(drv(column.ColumnName), String.Empty)
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Name"
                        Case "GroupType"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
                        Case "BillingReference"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
                        Case "PONumber"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitle
                        Case "PaymentType"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular
                        Case "Salesperson"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.SalespersonTitle
                        Case "EventCoordinator"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle
                        Case "SalesCategory"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.SalesCategoryTitleSingular
                        Case "ExternalReference"
                            drProperty(0) = TELLERA.Common.Globals.Variables.TELLERASettings.ExternalReferenceTitle
                        Case "VIP"
                            drProperty(0) = column.ColumnName
                        Case "Phone"
                            ' Phone and Fax take their labels from the companion label columns,
                            ' which are themselves dropped below.
                            drProperty(0) = drv("PhoneLabel")
                        Case "Fax"
                            drProperty(0) = drv("FaxLabel")
                        Case "PhoneLabel", "FaxLabel"
                            boolExcludeColumn = True
                        Case Else
                            drProperty(0) = column.ColumnName
                    End Select
                    Select Case column.ColumnName
                        Case "Date Added", "Date Changed"
                            ' Date columns use the user's short date-time format, while other
                            ' values are stored as-is with DBNull turned into an empty string.
                            drProperty(1) = Format(drv(column.ColumnName), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
                        Case Else
                            drProperty(1) = Nz(drv(column.ColumnName), String.Empty)
                    End Select

                    If boolExcludeColumn = False Then dt.Rows.Add(drProperty)
                Next
            End If

            Dim dvProperties As New DataView
            dvProperties.Table = dt

            ' The result table holds its own string copies of the values, so disposing the
            ' retrieved view and data component does not empty it.
            da.Dispose()
            da = Nothing
            parameters = Nothing
            dv.Dispose()
            dv = Nothing

            Return dvProperties
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

End Class
