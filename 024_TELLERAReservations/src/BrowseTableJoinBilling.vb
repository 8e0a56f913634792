' Builds the SQL fragment for one table in a billing browse query. The transaction table yields
' the FROM clause, and every other table yields a join hung off tblTransaction, tblReservation or
' tblGroup. Callers choose the table in the constructor. For the general ledger join they also set
' the transaction date range and the inherited TableJoinType before calling GetSQL. Several
' fragments name aliases that only other fragments create, such as tblReservation and tblGroup, so
' those joins must come earlier in the assembled statement.
Imports TELLERA.Common.Constants

Public Class BrowseTableJoinBilling
    Inherits BrowseTableJoin

    ''' <summary>
    ''' Read only by the general ledger case of GetSQL; if never set, both hold the default Date
    ''' value and are still written into the function call.
    ''' </summary>
    Private dteTransactionStartDate As Date
    Private dteTransactionEndDate As Date

#Region "Properties"
    ''' <summary>
    ''' Exposes the inherited BrowseTable as the billing enum so GetSQL can switch on its members.
    ''' </summary>
    Public Overloads ReadOnly Property Table() As BrowseTableBilling
        Get
            Return Me.BrowseTable
        End Get
    End Property

    Public Property TransactionStartDate() As Date
        Get
            Return Me.dteTransactionStartDate
        End Get
        Set(ByVal Value As Date)
            Me.dteTransactionStartDate = Value
        End Set
    End Property

    Public Property TransactionEndDate() As Date
        Get
            Return Me.dteTransactionEndDate
        End Get
        Set(ByVal Value As Date)
            Me.dteTransactionEndDate = Value
        End Set
    End Property
#End Region

#Region "Constructors"
    Public Sub New(intBrowseTable As BrowseTableBilling)
        Me.BrowseTable = intBrowseTable
    End Sub

    ''' <summary>
    ''' Unlike the single-argument constructor, this one also records the inherited ParentType.
    ''' </summary>
    Public Sub New(intBrowseTable As BrowseTableBilling, _
        intType As ParentType)
        Me.BrowseTable = intBrowseTable
        Me.ParentType = intType
    End Sub
#End Region

    ''' <summary>
    ''' Returns this class's table values as a SQL string
    ''' </summary>
    ''' <param name="userID">userID</param>
    ''' <returns>The table join as a string</returns>
    Public Overrides Function GetSQL(ByVal userID As Integer) As String
        Dim sql As String

        Select Case Me.Table
            Case BrowseTableBilling.btblTransaction
                ' The only case that emits FROM; the transaction type join comes with it, so no
                ' separate fragment is needed for tblTransactionType.
                sql = " FROM tblTransaction INNER JOIN tblTransactionType ON tblTransaction.Type = tblTransactionType.ID"

            Case BrowseTableBilling.btblGeneralLedgerDistribution
                Select Case Me.TableJoinType
                    Case BrowseTableJoin.JoinType.INNER
                        ' Each date is passed as an unpadded month/day/year literal with the time
                        ' dropped, e.g. day 5 of month 3 becomes '3/5/' followed by the year. The
                        ' function's result is aliased tblGeneralLedgerDistribution and matched to
                        ' transactions by ID.
                        sql = " INNER JOIN dbo.GeneralLedgerDistribution('" & Month(Me.dteTransactionStartDate) & "/" & DateAndTime.Day(Me.dteTransactionStartDate) & "/" & Year(Me.dteTransactionStartDate) & "', '" & Month(Me.dteTransactionEndDate) & "/" & DateAndTime.Day(Me.dteTransactionEndDate) & "/" & Year(Me.dteTransactionEndDate) & "') AS tblGeneralLedgerDistribution ON tblTransaction.ID = tblGeneralLedgerDistribution.ID "
                    Case BrowseTableJoin.JoinType.LEFT
                        ' The LEFT variant keeps transactions that have no ledger distribution
                        ' row, with nulls in its columns.
                        sql = " LEFT JOIN dbo.GeneralLedgerDistribution('" & Month(Me.dteTransactionStartDate) & "/" & DateAndTime.Day(Me.dteTransactionStartDate) & "/" & Year(Me.dteTransactionStartDate) & "', '" & Month(Me.dteTransactionEndDate) & "/" & DateAndTime.Day(Me.dteTransactionEndDate) & "/" & Year(Me.dteTransactionEndDate) & "') AS tblGeneralLedgerDistribution ON tblTransaction.ID = tblGeneralLedgerDistribution.ID "
                    Case Else
                        ' Any other join type makes the ledger join vanish from the query without
                        ' an error.
                        sql = String.Empty
                End Select

            Case BrowseTableBilling.btblDepartment
                sql = " INNER JOIN tblDepartment ON tblTransaction.DepartmentID = tblDepartment.ID "

            Case BrowseTableBilling.btblEventType
                ' Joins off tblReservation, so the btblReservation fragment must already be
                ' present.
                sql = " INNER JOIN tblEventType AS tblEventTypeReservation ON tblReservation.EventTypeID = tblEventTypeReservation.ID "

            Case BrowseTableBilling.btblGroup
                sql = " INNER JOIN tblGroup ON tblTransaction.GroupID = tblGroup.ID"

            Case BrowseTableBilling.btblGroupType
                ' Relies on tblGroup from the btblGroup fragment.
                sql = " INNER JOIN tblGroupType ON tblGroup.GroupTypeID = tblGroupType.ID "

            Case BrowseTableBilling.btblReservation
                sql = " INNER JOIN tblReservation ON tblTransaction.ReservationID = tblReservation.ID "

            Case BrowseTableBilling.btblRatePlan
                sql = " INNER JOIN tblRatePlan ON tblReservation.RatePlanID = tblRatePlan.ID "

            Case BrowseTableBilling.btblSalesCategory
                sql = " INNER JOIN tblSalesCategory ON tblReservation.SalesCategoryID = tblSalesCategory.ID "

            Case BrowseTableBilling.btblPaymentType
                sql = " INNER JOIN tblPaymentType ON tblReservation.PayTypeID = tblPaymentType.ID "

            Case BrowseTableBilling.btblSalesPerson
                ' Aliases let one table join several times: tblGroup also appears as
                ' tblBillToGroup and tblReservationGroup, and tblPaymentType as
                ' tblTransactionPaymentType.
                sql = " INNER JOIN tblUser AS tblSalesPerson ON tblReservation.SalesRepID = tblSalesPerson.ID "

            Case BrowseTableBilling.btblBillToGroup
                sql = " INNER JOIN tblGroup AS tblBillToGroup ON tblReservation.BillToGroupID = tblBillToGroup.ID "

            Case BrowseTableBilling.btblBillToContact
                sql = " INNER JOIN tblContact AS tblBillToContact ON tblReservation.BillToContactID = tblBillToContact.ID "

            Case BrowseTableBilling.btblReservationGroup
                sql = " INNER JOIN tblGroup AS tblReservationGroup ON tblReservation.GroupID = tblReservationGroup.ID "

            Case BrowseTableBilling.btblTransactionPaymentType
                sql = " INNER JOIN tblPaymentType AS tblTransactionPaymentType ON tblTransaction.PayTypeID = tblTransactionPaymentType.ID "

            Case BrowseTableBilling.btblReservationBillingReference
                ' Prefers the billing reference row owned by the reservation's group and falls
                ' back to the GroupID 0 row. With GroupID 12 and reference X, it joins row (12, X)
                ' if that exists, else row (0, X); if neither exists, the inner join drops the
                ' transaction.
                sql = " INNER JOIN tblBillingReference AS tblReservationBillingReference ON tblReservation.BillingReference = tblReservationBillingReference.BillingReference AND " & _
                      "tblReservationBillingReference.GroupID = CASE WHEN EXISTS (SELECT BR.BillingReference FROM tblBillingReference AS BR WHERE BR.GroupID = tblReservation.GroupID AND BR.BillingReference = tblReservation.BillingReference) " & _
                      "THEN tblReservation.GroupID ELSE 0 END "

            Case BrowseTableBilling.btblReservationPONumber
                ' Same group-then-zero fallback as the billing reference join, applied to PO
                ' numbers.
                sql = " INNER JOIN tblPONumber AS tblReservationPONumber ON tblReservation.PONumber = tblReservationPONumber.PONumber AND " & _
                      "tblReservationPONumber.GroupID = CASE WHEN EXISTS (SELECT PO.PONumber FROM tblPONumber AS PO WHERE PO.GroupID = tblReservation.GroupID AND PO.PONumber = tblReservation.PONumber) " & _
                      "THEN tblReservation.GroupID ELSE 0 END "

            Case Else
                ' Unlisted tables contribute nothing to the query.
                sql = String.Empty
        End Select

        Return sql

    End Function
End Class
