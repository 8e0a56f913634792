' Produces the billing transaction report in one of two modes fixed at construction: regular
' transactions (Void = 0) or voided ones (Void <> 0). The constructor records the mode, title and
' report type, then calls SetFormats, which offers one format in regular mode and two in voided
' mode. ShowForm opens the billing setup form with a date range. GetReport reads the currency
' choice, asks LoadReportData for a sorted, filtered DataView of tellera_BIL_TransactionReport
' results, and hands it to the matching layout with a period comment. Every data step reads
' controls on Me.Form, so ShowForm has to run first.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DataDynamics
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Reports

Public Class TransactionReport
    Inherits TELLERA.Billing.ReportSetupBilling

    ''' <summary>
    ''' Selects voided mode. It decides the title, report type, format list, layout and row filter,
    ''' and SetFormats reads it during construction.
    ''' </summary>
    Private blnVoidedTransactions As Boolean
    ''' <summary>
    ''' Preset group. A value of 0 means none, and ShowForm then leaves the form's group alone.
    ''' </summary>
    Private intGroupID As Integer
    Private strGroup As String

    ''' <summary>
    ''' Standard and ByTransactionDate share the value 1, so ByVoidDate takes 2. Code elsewhere
    ''' tests FormatID = ByVoidDate for the void date format.
    ''' </summary>
    Public Enum ReportFormats
        Standard = 1
        ByTransactionDate = 1
        ByVoidDate
    End Enum

#Region " Constructors "
    Public Sub New()
        Me.New(0, String.Empty, False)
    End Sub

    Public Sub New(ByVal blnVoided As Boolean)
        Me.New(0, String.Empty, blnVoided)
    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String)
        Me.New(intGroup, strGroupName, False)
    End Sub

    ''' <summary>
    ''' Main constructor. The mode field is assigned before SetFormats because that method reads it
    ''' to choose the format list.
    ''' </summary>
    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String, ByVal blnVoided As Boolean)
        MyBase.New()

        Try
            blnVoidedTransactions = blnVoided
            intGroupID = intGroup
            strGroup = strGroupName
            If blnVoidedTransactions Then
                Me.Title = "Voided Transaction Report"
                Me.ReportType = ReportType.[VoidedTransactionReport]
            Else
                Me.Title = "Transaction Report"
                Me.ReportType = ReportType.[TransactionReport]
            End If

            ' Enables transaction-type filtering. With a reporting database the selection is sent
            ' as XML in @TransactionTypeList.
            Me.UseTransactionTypes = True
            Me.SetFormats()

            ' Errors from any step go to ErrorHandler rather than out of the constructor.
            Me.GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Private Methods "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Creates the Reporting Comment
    ''' </summary>
    ''' <param name="strDateType"></param>
    ''' -----------------------------------------------------------------------------
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strComment As String

        ' Dates are compared as formatted text, so a range that renders as the same short date
        ' prints one date. For example, a start and end on the same day print once; otherwise the
        ' text reads start thru end.
        If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        ' Appends an optional date-type label after the period. Both callers here pass an empty
        ' string, so it is left off.
        If strDateType <> String.Empty Then
            strComment = strComment & " " & strDateType
        End If
        ' The user's free-text comment from the form follows the period after a blank line.
        If DirectCast(Me.Form, frmReportSetupBilling).ReportComment <> String.Empty Then
            strComment = strComment & ControlChars.NewLine & ControlChars.NewLine & DirectCast(Me.Form, frmReportSetupBilling).ReportComment
        End If

        Return strComment

    End Function

#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Reads the currency choice, builds the layout for the current mode and returns it. On any
    ''' failure ErrorHandler runs and Nothing is returned.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReports.ActiveReport

        Try
            Dim rptTransaction As ActiveReports.ActiveReport = Nothing

            'Properties to adorn invoice obtained 09/17/15. Added ActiveReports and other reference directly to TELLERA.Billing
            Dim ctlCurrency As ComboBox = DirectCast(Me.Form, frmReportSetupBilling).cboCurrency
            ' The selected row of the currency combo is bound to rows with Symbol and
            ' TrailingSymbol columns, and it sets how the layout prints amounts.
            Dim drvCurrency As DataRowView = DirectCast(ctlCurrency.SelectedItem, DataRowView)
            Dim strCurrencySymbol As String = CStr(drvCurrency("Symbol"))
            Dim blnTrailingSymbol As Boolean = CBool(drvCurrency("TrailingSymbol"))

            If blnVoidedTransactions Then
                rptTransaction = New rptVoidedTransactionReport

                ' FormatID is passed on unchanged: 1 loads rows sorted by transaction date, and 2
                ' loads them by void date.
                rptTransaction.DataSource = LoadReportData(Me.FormatID)
                CType(rptTransaction, rptVoidedTransactionReport).ReportComment = BuildReportComment("")
                CType(rptTransaction, rptVoidedTransactionReport).CurrencySymbol = strCurrencySymbol
                CType(rptTransaction, rptVoidedTransactionReport).TrailingSymbol = blnTrailingSymbol
                ' Standard and ByTransactionDate share the value 1, so only ByVoidDate needs a
                ' flag on the layout.
                If Me.FormatID = ReportFormats.ByVoidDate Then
                    CType(rptTransaction, rptVoidedTransactionReport).ByVoidDate = True
                End If
            Else
                Select Case CType(Me.FormatID, ReportFormats)
                    Case ReportFormats.Standard
                        rptTransaction = New rptTransactionReport

                        ' Regular mode always loads with format 1, the only format SetFormats
                        ' offers it.
                        rptTransaction.DataSource = LoadReportData(1)
                        CType(rptTransaction, rptTransactionReport).ReportComment = BuildReportComment("")
                        CType(rptTransaction, rptTransactionReport).CurrencySymbol = strCurrencySymbol
                        CType(rptTransaction, rptTransactionReport).TrailingSymbol = blnTrailingSymbol
                End Select

            End If


            Return rptTransaction

        Catch ex As Exception
            ErrorHandler(ex)

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Changes the mode after construction. The title, report type and format list set by the
    ''' constructor stay as they are unless SetFormats runs again.
    ''' </summary>
    Protected WriteOnly Property VoidedTransactions() As Boolean
        Set(ByVal Value As Boolean)
            blnVoidedTransactions = Value
        End Set
    End Property

    Protected Overrides Sub SetFormats()
        Try
            Dim tblFormats As DataTable

            ' The Description/ID table is bound to the format selector, and each ID is a
            ' ReportFormats value.
            tblFormats = New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))


            ' Voided mode offers By Transaction Date (1) and By Void Date (2); regular mode offers
            ' only Standard (1).
            If blnVoidedTransactions Then
                AddFormat(tblFormats, "By Transaction Date", ReportFormats.Standard)
                Me.AddFormat(tblFormats, "By Void Date", ReportFormats.ByVoidDate)
            Else
                AddFormat(tblFormats, "Standard", ReportFormats.Standard)
            End If

            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            'Create and load up the neccessary form
            Me.Form = New frmReportSetupBilling(Me)
            Me.Form.MdiParent = frmBase
            ' Labels the two date pickers as a transaction date range; unlike statements, this
            ' report uses the end date too.
            CType(Me.Form, frmReportSetupBilling).lblStartingDate.Text = "First Transaction Date:"
            CType(Me.Form, frmReportSetupBilling).lblEndingDate.Text = "Last Transaction Date:"
            CType(Me.Form, frmReportSetupBilling).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupBilling).ShowOptions = True                                'Allow the user to change report options.
            CType(Me.Form, frmReportSetupBilling).ShowStatementOptions = False
            CType(Me.Form, frmReportSetupBilling).ShowUADOption = False
            CType(Me.Form, frmReportSetupBilling).ShowCurrencyOption = True

            ' A nonzero preset group goes into the form. The form's GroupID later drives the row
            ' filter in LoadReportData.
            If Me.intGroupID <> 0 Then
                CType(Me.Form, frmReportSetupBilling).GroupID = Me.intGroupID

                'Only set the group name if were not autofilling the fields
                If Not Variables.TELLERASettings.AutoFillGroupFields Then
                    CType(Me.Form, frmReportSetupBilling).GroupName = Me.strGroup
                End If
            End If

            ' When a start date is already set on this object, the range collapses to that one day
            ' and both ends are copied to the form. With Date.MinValue the form keeps its own
            ' defaults.
            If Me.StartDate <> Date.MinValue Then
                Me.EndDate = Me.StartDate
                CType(Me.Form, frmReportSetupBilling).StartDate = Me.StartDate
                CType(Me.Form, frmReportSetupBilling).EndDate = Me.EndDate
            End If

            'Show the report form
            Me.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        ' Declared outside the Try so the Catch can dispose the component.
        Dim dacTransaction As DataAccessComponent = Nothing

        Try
            dacTransaction = New DataAccessComponent
            Dim prmCollection As SqlParameterCollection = dacTransaction.ParameterCollection
            Dim dvwTransaction As DataView = Nothing

            prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            prmCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmCollection.Add("@DepartmentID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboDepartment.SelectedValue
            ' Format 2 sets this bit. In Visual Basic CInt(True) is -1 and CInt(False) is 0, and
            ' any nonzero value sets a bit parameter.
            prmCollection.Add("@ByVoidDate", SqlDbType.Bit).Value = CInt(intFormatID = ReportFormats.ByVoidDate)
            prmCollection.Add("@CurrencySymbolID", SqlDbType.Int).Value = DirectCast(Me.Form, frmReportSetupBilling).cboCurrency.SelectedValue

            ' Sets DataAccessComponent.ReportingDatabaseConnection for this report type; Nothing
            ' means the live database is queried.
            Reports.Functions.SetReportingDatabase(Me.ReportType)

            If blnVoidedTransactions Then
                Select Case CType(intFormatID, ReportFormats)
                    Case ReportFormats.Standard
                        ' A GroupID of 0 or -1 means no specific group, so only the void filter
                        ' applies.
                        If DirectCast(Me.Form, frmReportSetupBilling).GroupID = 0 _
                                OrElse DirectCast(Me.Form, frmReportSetupBilling).GroupID = -1 Then
                            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                                ' Against the live database, this Retrieve overload takes the sort
                                ' and the row filter directly.
                                dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", "Void <> 0", prmCollection)
                            Else
                                ' With a reporting database, the transaction-type XML is added and
                                ' the same filter is applied to the returned view afterward. This
                                ' gives the same rows in the same order.
                                prmCollection.Add("@TransactionTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.TransactionType)
                                dvwTransaction = dacTransaction.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", prmCollection)
                                dvwTransaction.RowFilter = "Void <> 0"
                            End If
                        Else
                            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                                ' The group is filtered by concatenating the numeric ID; for
                                ' example, group 42 gives GroupID = 42 AND Void <> 0.
                                dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", "GroupID = " & CStr(DirectCast(Me.Form, frmReportSetupBilling).GroupID) & " AND Void <> 0", prmCollection)
                            Else
                                prmCollection.Add("@TransactionTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.TransactionType)
                                dvwTransaction = dacTransaction.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", prmCollection)
                                dvwTransaction.RowFilter = "GroupID = " & CStr(DirectCast(Me.Form, frmReportSetupBilling).GroupID) & " AND Void <> 0"
                            End If
                        End If

                    Case ReportFormats.ByVoidDate
                        If DirectCast(Me.Form, frmReportSetupBilling).GroupID = 0 _
                                OrElse DirectCast(Me.Form, frmReportSetupBilling).GroupID = -1 Then
                            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                                ' The void-date format sorts on VoidDate instead of Date;
                                ' everything else matches the transaction-date branch.
                                dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, VoidDate, InvoiceNo", "Void <> 0", prmCollection)
                            Else
                                prmCollection.Add("@TransactionTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.TransactionType)
                                dvwTransaction = dacTransaction.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_TransactionReport", "TransactionType, VoidDate, InvoiceNo", prmCollection)
                                dvwTransaction.RowFilter = "Void <> 0"
                            End If
                        Else
                            dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, VoidDate, InvoiceNo", "GroupID = " & CStr(DirectCast(Me.Form, frmReportSetupBilling).GroupID) & " AND Void <> 0", prmCollection)
                        End If
                End Select
            Else
                Select Case CType(intFormatID, ReportFormats)
                    Case ReportFormats.Standard
                        If DirectCast(Me.Form, frmReportSetupBilling).GroupID = 0 _
                                OrElse DirectCast(Me.Form, frmReportSetupBilling).GroupID = -1 Then
                            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                                ' Regular mode keeps only rows with Void = 0, sorted by
                                ' TransactionType, Date and InvoiceNo.
                                dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", "Void = 0", prmCollection)
                            Else
                                prmCollection.Add("@TransactionTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.TransactionType)
                                dvwTransaction = dacTransaction.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", prmCollection)
                                dvwTransaction.RowFilter = "Void = 0"
                            End If
                        Else
                            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                                ' For a specific group the filter becomes, for example, GroupID =
                                ' 42 AND Void = 0.
                                dvwTransaction = dacTransaction.Retrieve("tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", "GroupID = " & CStr(DirectCast(Me.Form, frmReportSetupBilling).GroupID) & " AND Void = 0", prmCollection)
                            Else
                                prmCollection.Add("@TransactionTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.TransactionType)
                                dvwTransaction = dacTransaction.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_BIL_TransactionReport", "TransactionType, Date, InvoiceNo", prmCollection)
                                dvwTransaction.RowFilter = "GroupID = " & CStr(DirectCast(Me.Form, frmReportSetupBilling).GroupID) & " AND Void = 0"
                            End If
                        End If
                End Select
            End If

            ' The component is released before returning, and the view is handed back to GetReport
            ' as the layout's data source.
            dacTransaction.Dispose()
            dacTransaction = Nothing
            prmCollection = Nothing

            Return dvwTransaction

        Catch ex As Exception
            ' On failure the component is disposed, ErrorHandler reports the error and Nothing is
            ' returned, so GetReport gets no data instead of an exception.
            If dacTransaction IsNot Nothing Then dacTransaction.Dispose()
            ErrorHandler(ex)
            Return Nothing

        End Try
    End Function

#End Region

End Class
