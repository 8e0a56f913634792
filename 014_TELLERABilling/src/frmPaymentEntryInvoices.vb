' Shows a dialog that lists one department's invoices, filtered by group and optionally by invoice
' date, and passes the chosen invoice's number, balance and currency details back to the caller.
' On load, FillForm sets up the group picker and then calls FillList. Any change of group, whether
' from the combo box or the browse dialog, or of the invoice date calls FillList again with the
' stored department and group IDs. Choosing a row with the button or a double-click copies its
' cells into fields that the properties expose, sets DialogResult to OK and closes the form, so
' callers should read those properties only after an OK result.
Imports TELLERA.Common.Globals
Imports System.Windows.Forms

Public Class frmPaymentEntryInvoices
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal intDepartment As Integer, ByVal strDepartmentName As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        intDepartmentID = intDepartment
        strDepartment = strDepartmentName

    End Sub

#End Region

    ''' <summary>
    ''' FillForm sets this to Common.Constants.EMSIDNothing, and it is then replaced by whichever
    ''' group picker is visible.
    ''' </summary>
    Private intGroupID As Integer
    Private intDepartmentID As Integer
    Private strInvoice As String
    Private strDepartment As String
    Private dblBalance As Double
    ''' <summary>
    ''' Holds the date of the last date-driven reload, so that revalidating an unchanged date does
    ''' not query again.
    ''' </summary>
    Private dteInvoiceDate As Date
    Private _CurrencySymbolID As Integer
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

    Public ReadOnly Property Invoice() As String
        Get
            Return strInvoice
        End Get
    End Property

    Public ReadOnly Property Balance() As Double
        Get
            Return dblBalance
        End Get
    End Property

    Public Property CurrencySymbolID() As Integer
        Get
            Return _CurrencySymbolID
        End Get
        Set(ByVal value As Integer)
            _CurrencySymbolID = value
        End Set
    End Property

    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal value As String)
            _CurrencySymbol = value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click, dgvInvoices.DoubleClick

        Try
            ' With no row highlighted, the throw skips setting DialogResult and closing, so the
            ' dialog stays open and ErrorHandler reports the message.
            If dgvInvoices.RowSelected Is Nothing Then
                Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            ' Cells are read by column name, so the stored procedure's result must contain every
            ' one of these columns; a failed conversion aborts the whole selection before
            ' DialogResult is set.
            strInvoice = CStr(dgvInvoices.RowSelected.Cells("Invoice Number").Value)
            dblBalance = CDbl(dgvInvoices.RowSelected.Cells("Balance").Value)
            CurrencySymbolID = CInt(dgvInvoices.RowSelected.Cells("CurrencySymbolID").Value)
            CurrencySymbol = CStr(dgvInvoices.RowSelected.Cells("Symbol").Value)
            TrailingSymbol = CBool(dgvInvoices.RowSelected.Cells("TrailingSymbol").Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmPaymentEntryInvoices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnGroupSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click

        GetGroup()

    End Sub

    Private Sub calInvoiceDate_DateValidated() Handles calInvoiceDate.DateValidated

        Try
            If calInvoiceDate.DateSelected <> dteInvoiceDate Then   ' <> accounts for Nulls
                FillList()
                ' The date is recorded only after the reload; it starts at the default Date value.
                dteInvoiceDate = calInvoiceDate.DateSelected
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub cboGroup_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedValueValidated, cboGroup.SelectionChangeCommitted

        Try
            ' Both the committed-selection event and the validated-value event land here, and each
            ' reloads the list.
            intGroupID = CInt(cboGroup.CheckValueSelected())
            FillList()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillForm()

        Try
            calInvoiceDate.DateFormat = TELLERAUser.FormatDateShort
            lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
            intGroupID = Common.Constants.EMSIDNothing
            ' With AutoFillGroupFields on, the combo box replaces the text box and browse button;
            ' otherwise GetGroup's browse dialog is the only way to set intGroupID.
            If TELLERASettings.AutoFillGroupFields Then
                cboGroup.DataSource = Common.List.Groups()
                cboGroup.DisplayMember = "Description"
                cboGroup.ValueMember = "ID"
                cboGroup.Visible = True
                txtGroup.Visible = False
                btnGroupSearch.Visible = False
            Else
                cboGroup.Visible = False
            End If
            Me.Text = "Invoices (" & strDepartment & ")"
            FillList()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillList()

        Dim objData As Common.DataAccessComponent = Nothing
        Try
            objData = New Common.DataAccessComponent
            Dim prmParams As SqlClient.SqlParameterCollection
            prmParams = objData.ParameterCollection()
            prmParams.Add("@DepartmentID", SqlDbType.Int).Value = intDepartmentID
            prmParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            ' @InvoiceDate is added only when the calendar holds a date other than the default
            ' Date value, which counts as no date.
            If calInvoiceDate.DateSelected <> CDate(Nothing) Then
                prmParams.Add("@InvoiceDate", SqlDbType.DateTime).Value = calInvoiceDate.DateSelected
            End If
            Dim dvwTemp As DataView = objData.Retrieve("tellera_BIL_PaymentEntry_Invoices", "[Invoice Number]", "Void = 0", prmParams)
            ' The data component is disposed as soon as the view is returned; if anything before
            ' this throws, the Catch disposes it instead because objData is still set.
            objData.Dispose()
            objData = Nothing
            prmParams = Nothing
            dgvInvoices.DataSource = dvwTemp
            ' Column 2 is taken to be the group column: its header uses the configured group
            ' title, and it is auto-sized only when no saved column layout exists.
            dgvInvoices.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular
            If Not dgvInvoices.ColumnsSaved Then dgvInvoices.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)

        Catch ex As System.Exception
            If objData IsNot Nothing Then objData.Dispose()
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub GetGroup()

        Try
            Dim frmTemp As New Reservations.frmGroupBrowse
            ' Any result other than Cancel counts as a choice, so GroupID and GroupName are taken
            ' and the list reloads; the browse form is disposed in both cases.
            If frmTemp.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
                intGroupID = frmTemp.GroupID
                txtGroup.Text = frmTemp.GroupName
                FillList()
            End If
            frmTemp.Dispose()
            frmTemp = Nothing

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
