' Declares which tables a group browse field needs joined into its owning filter's query. The
' constructors chain down to the base BrowseField, defaulting the shown flag to True and the field
' name to String.Empty. When a filter is present, SetJoins adds the basic group join. It then
' picks further BrowseTableJoinGroup joins by field type, covering addresses, descriptive lookups,
' account details, contacts, a parent group, and a UDF join that carries the field's UDF settings.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Public Class BrowseFieldGroup
    Inherits BrowseField

#Region "Constructors"


    ''' <summary>
    ''' This overload defaults to a shown field with an empty name, passing through the
    ''' three-argument overload.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType)
        Me.New(objBrowseFilter, intBrowseField, True)
    End Sub

    ''' <summary>
    ''' This keeps the given visibility flag and fills in String.Empty for the name.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean)
        Me.New(objBrowseFilter, intBrowseField, blnShowField, String.Empty)
    End Sub

    ''' <summary>
    ''' This overload is picked when a String follows the field type, and the field defaults to
    ''' shown.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal strFieldName As String)
        Me.New(objBrowseFilter, intBrowseField, True, strFieldName)
    End Sub

    ''' <summary>
    ''' Only this overload calls the base constructor, and the others all funnel through it.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String)
        MyBase.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName)
    End Sub


#End Region


#Region "Public Methods"

    ''' <summary>
    ''' This adds to Filter each join this field type needs, and its only result is the set of
    ''' tables registered on the filter.
    ''' </summary>
    Public Overrides Sub SetJoins()

        ' With no filter, no join is registered, including the basic one.
        If Not Filter Is Nothing Then

            ' The basic group join comes first for every field type, so an unmatched type, or one
            ' in the last case, gets this join alone.
            Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.BASIC))

            Select Case Field
                ' Business address parts, along with email, phone, fax, keywords and company
                ' fields, all come from the single ADDRESSES join.
                Case BrowseFieldType.ADDR_BUS, BrowseFieldType.ADDR_BUS_LINE_1, BrowseFieldType.ADDR_BUS_LINE_2, BrowseFieldType.ADDR_BUS_LINE_3, BrowseFieldType.ADDR_BUS_CITY, BrowseFieldType.ADDR_BUS_POST_CODE, BrowseFieldType.ADDR_BUS_STATE, BrowseFieldType.ADDR_BUS_COUNTRY, BrowseFieldType.EMAIL, BrowseFieldType.KEYWORDS, BrowseFieldType.DIRECT_FAX, BrowseFieldType.DIRECT_PHONE, BrowseFieldType.[BFGroup], BrowseFieldType.COMPANY_NAME, BrowseFieldType.COMPANY_ID, BrowseFieldType.SBO_OWNER_ID, BrowseFieldType.ADDR_BUS_USER, BrowseFieldType.ADDR_BUS_COUNTY, BrowseFieldType.MOBILE_PHONE, BrowseFieldType.TOLL_FREE_PHONE
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ADDRESSES))
                ' Source, division, chain and category values all share the DESCRIPTIVE join.
                Case BrowseFieldType.GROUP_SOURCE_NAME, BrowseFieldType.SINGSDIV_CODE, BrowseFieldType.SINGSDIV_DESC, BrowseFieldType.CHAIN_CODE, BrowseFieldType.CHAIN_NAME, BrowseFieldType.CATEGGROUP_VALUE, BrowseFieldType.GROUP_SOURCE_CODE, BrowseFieldType.SINGSDIV_ID, BrowseFieldType.CHAIN_ID, BrowseFieldType.CATEGGROUP_CODE, BrowseFieldType.CATEGGROUP_DESC
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.DESCRIPTIVE))
                Case BrowseFieldType.SUMMARY
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.CUR_SEASON))
                Case BrowseFieldType.ACCT_STATUS
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ACCOUNT_STATUS))
                ' Two field types can map to the same join, as here and for the account manager
                ' and salesperson below, and either one adds just that single table.
                Case BrowseFieldType.ACCT_TYPE, BrowseFieldType.[BFGroupType]
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ACCOUNT_TYPE))
                Case BrowseFieldType.ACCT_RTG
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ACCT_RTG_HDR))
                Case BrowseFieldType.ACCT_CREDIT_STATUS
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.CREDIT_STATUS_HISTORY))
                Case BrowseFieldType.ACCT_CREDIT_TURN_DOWN, BrowseFieldType.ACCT_CREDIT_TURN_DOWN_DATE
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.CREDIT_TURN_DOWN))
                Case BrowseFieldType.ACCT_MANAGER, BrowseFieldType.[GroupSalesperson]
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ACCOUNT_MANAGER))
                Case BrowseFieldType.GroupEventCoordinator
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.btblEventCoordinator))
                Case BrowseFieldType.[GroupPricingPlan]
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.btblRatePlan))
                Case BrowseFieldType.GroupSalesCategory
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.btblSalesCategory))
                ' The UDF join is built in its own variable so that this field's UDFCount and
                ' UDFID can be copied onto it before it is added. The other cases pass a new join
                ' straight to AddTable.
                Case BrowseFieldType.ACCT_NUMBER
                    Dim objJoin As New BrowseTableJoinGroup(BrowseTableGroup.UDF)
                    objJoin.UDFCount = UDFCount
                    objJoin.UDFID = UDFID
                    Filter.AddTable(objJoin)
                Case BrowseFieldType.ADDR_OVER, BrowseFieldType.ADDR_OVER_LINE_1, BrowseFieldType.ADDR_OVER_LINE_2, BrowseFieldType.ADDR_OVER_LINE_3, BrowseFieldType.ADDR_OVER_CITY, BrowseFieldType.ADDR_OVER_POST_CODE, BrowseFieldType.ADDR_OVER_COUNTRY, BrowseFieldType.ADDR_OVER_USER
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ADDR_OVER))
                ' The state needs two joins, added in order: ADDR_OVER first, then
                ' ADDR_OVER_STATE. Every other override-address field stops at ADDR_OVER.
                Case BrowseFieldType.ADDR_OVER_STATE
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ADDR_OVER))
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.ADDR_OVER_STATE))
                ' Contact fields, including the first contact's city and state, all come from the
                ' single PRIMARY_CONTACT join.
                Case BrowseFieldType.CONTACT_NAME, BrowseFieldType.[ContactTitle], BrowseFieldType.[ContactEmailAddress], BrowseFieldType.[ContactPhone], BrowseFieldType.[ContactFax], BrowseFieldType.CONTACT_USER, BrowseFieldType.ContactID, BrowseFieldType.ContactActive, BrowseFieldType.[GCContact], BrowseFieldType.[ContactPhone1], BrowseFieldType.[FirstContactCity], BrowseFieldType.[FirstContactState]
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.PRIMARY_CONTACT))
                Case BrowseFieldType.DEFAULT_ADDR_ADDRESS_TYPE_1, BrowseFieldType.DEFAULT_ADDR_ADDRESS_TYPE_2, BrowseFieldType.DEFAULT_ADDR_LINE_1, BrowseFieldType.DEFAULT_ADDR_LINE_2, BrowseFieldType.DEFAULT_ADDR_LINE_3, BrowseFieldType.DEFAULT_ADDR_CITY, BrowseFieldType.DEFAULT_ADDR_COUNTRY, BrowseFieldType.DEFAULT_ADDR_EMAIL
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.DEFAULT_ADDRESS))
                ' The direct phone adds DEFAULT_COMMUNICATION after DEFAULT_ADDRESS, the same
                ' two-step order as the override state case.
                Case BrowseFieldType.DEFAULT_ADDR_DIR_PHONE
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.DEFAULT_ADDRESS))
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.DEFAULT_COMMUNICATION))
                Case BrowseFieldType.PARENT_GROUP_NAME
                    Filter.AddTable(New BrowseTableJoinGroup(BrowseTableGroup.PARENT_GROUP))
                ' Listing these types gives the same outcome as an unmatched type, so only the
                ' basic join added before the Select Case applies.
                Case BrowseFieldType.COMPANYGROUP_TEXT01, BrowseFieldType.COMPANYGROUP_TEXT02, BrowseFieldType.COMPANYGROUP_TEXT03, BrowseFieldType.COMPANYGROUP_TEXT04, BrowseFieldType.COMPANYGROUP_TEXT05, BrowseFieldType.COMPANYGROUP_TEXT06, BrowseFieldType.COMPANYGROUP_TEXT07, BrowseFieldType.COMPANYGROUP_TEXT08, BrowseFieldType.COMPANYGROUP_TEXT09, BrowseFieldType.COMPANYGROUP_TEXT10, BrowseFieldType.COMPANYGROUP_NUMBER01, BrowseFieldType.COMPANYGROUP_NUMBER02, BrowseFieldType.COMPANYGROUP_NUMBER03, BrowseFieldType.COMPANYGROUP_NUMBER04, BrowseFieldType.COMPANYGROUP_NUMBER05, BrowseFieldType.[GroupID], BrowseFieldType.GROUP_CREATED_ON, BrowseFieldType.GROUP_CREATED_BY, BrowseFieldType.GROUP_LAST_UPDATED, BrowseFieldType.GROUP_LAST_UPDATED_BY, BrowseFieldType.GROUP_NOTES, BrowseFieldType.WEB_SITE, BrowseFieldType.TAX_EXEMPT, BrowseFieldType.COMMISSIONABLE
                    ' These fields need only the basic group table.
            End Select

        End If
    End Sub

#End Region

End Class
