' Declares which tables a billing browse field needs joined into its owning filter's query. The
' four constructors all forward to the base BrowseField. When the shown flag or the field name is
' left out, they fill in True and an empty name. When a filter is present, SetJoins registers the
' billing header join with it. It then adds extra billing-line, lookup, invoice, payment or
' reservation joins according to the field type, always as BrowseTableJoinBilling objects.
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Public Class BrowseFieldBilling
    Inherits BrowseField

#Region "Constructors"


    ''' <summary>
    ''' This shortest overload marks the field as shown and leaves its name empty, chaining through
    ''' the three-argument overload.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType)
        Me.New(objBrowseFilter, intBrowseField, True)
    End Sub

    ''' <summary>
    ''' This keeps the caller's visibility flag and supplies String.Empty as the field name.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean)
        Me.New(objBrowseFilter, intBrowseField, blnShowField, String.Empty)
    End Sub

    ''' <summary>
    ''' The String parameter type is what separates this overload from the Boolean one, and here the
    ''' field defaults to shown.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal strFieldName As String)
        Me.New(objBrowseFilter, intBrowseField, True, strFieldName)
    End Sub

    ''' <summary>
    ''' Every other overload ends here, and only this one reaches the base constructor, passing the
    ''' filter, field type, flag and name unchanged.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String)
        MyBase.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName)
    End Sub


#End Region


#Region "Public Methods"

    ''' <summary>
    ''' This registers on Filter every join this field's type requires, and its only effect is the
    ''' tables added to that filter.
    ''' </summary>
    Public Overrides Sub SetJoins()
        ' Without a filter there is nowhere to record joins, so nothing is added, not even the
        ' header join.
        If Not Filter Is Nothing Then
            ' The header join comes first for every field type, so a type not matched below, or
            ' one in the last case, ends up with this join alone.
            Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_HDR))

            ' Each case adds its tables in a fixed order, with BILL_LINE ahead of any line-level
            ' table. For example, BILL_ADJ_ANY makes three AddTable calls: BILL_HDR, BILL_LINE,
            ' then BILL_LINE_ADJ.
            Select Case Field
                Case BrowseFieldType.BILL_STATUS_BILLING, BrowseFieldType.BILL_CATEG_BILLING, BrowseFieldType.BILL_TYPE_BILLING, BrowseFieldType.BILL_LAST_UPDATED
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_DESCRIPTIVE))
                Case BrowseFieldType.BILL_NO_ANY, BrowseFieldType.BILL_NO_RES_ONLY, BrowseFieldType.BILL_REF_NO_ANY, BrowseFieldType.BILL_REF_NO_RES_ONLY
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                Case BrowseFieldType.BILL_ADJ_ANY, BrowseFieldType.BILL_ADJ_RES_ONLY
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE_ADJ))
                Case BrowseFieldType.BILL_PMT_ANY, BrowseFieldType.BILL_PMT_RES_ONLY
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE_PMT))
                Case BrowseFieldType.BILL_ITEM
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.ITEM))
                ' Invoice numbers take two steps past the lines: BILL_LINE, then BILL_LINE_INV,
                ' then INVOICE. SUMMARY below follows the same path but ends at
                ' INVOICE_STATUS_HISTORY.
                Case BrowseFieldType.INVOICE_NO, BrowseFieldType.INVOICE_REF_NO
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE_INV))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.INVOICE))
                Case BrowseFieldType.SUMMARY
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE_INV))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.INVOICE_STATUS_HISTORY))
                ' Provisionality and cashier name add their table beside the header with no
                ' BILL_LINE step.
                Case BrowseFieldType.BILL_PROVISIONALITY
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.PROVISIONALITY))
                Case BrowseFieldType.PAYMENT_NO_RESTYPE
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.PAYMENT))
                Case BrowseFieldType.PAYMENT_STATUS
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.PAY_STATUS_HISTORY))
                Case BrowseFieldType.BILL_ITEM_CATEG
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.ITEM_CATEG))
                Case BrowseFieldType.BILL_ITEM_TYPE
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.ITEM_TYPE))
                Case BrowseFieldType.BILL_TAX_CODE
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.TAX_CODE))
                Case BrowseFieldType.BILL_REVENUE_CODE
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.BILL_LINE))
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.REVENUE_CODE))
                Case BrowseFieldType.CASHIER_NAME
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.CASHIER))
                ' The transaction's reservation, group and department are joined straight onto the header.
                Case BrowseFieldType.ReservationID, BrowseFieldType.ReservationEventName
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.btblReservation))
                Case BrowseFieldType.GroupName
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.btblGroup))
                Case BrowseFieldType.TransactionDepartment
                    Filter.AddTable(New BrowseTableJoinBilling(BrowseTableBilling.btblDepartment))
                ' Listing these types has the same outcome as leaving them unmatched, since the
                ' header join added above is all they get.
                Case BrowseFieldType.BILLING_COMMENT, BrowseFieldType.BILL_OPER_ANY, BrowseFieldType.BILL_OPER_RES_ONLY, BrowseFieldType.FULL_NAME, BrowseFieldType.BILL_DATE, BrowseFieldType.BILLED_ON, BrowseFieldType.BILLING_UDF, BrowseFieldType.BILL_AMOUNT
                    ' These fields need only the billing header.
            End Select

        End If
    End Sub

#End Region

End Class
