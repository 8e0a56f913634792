Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The group browser's search boxes, each filled, turned into a filter by the form's own
''' SetBrowseFilter and read back as the SQL that GetSQL builds from it; then the grid query that the
''' form's GetGroupData sends to the data layer for the same search.
''' </summary>
Public Class GroupBrowseSqlTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERASettings.ExternalReferenceTitle = "External Reference"
        Variables.TELLERASettings.BillingReferenceTitleSingular = "Billing Reference"
        Variables.TELLERASettings.PONumberTitle = "PO Number"
        Variables.TELLERASettings.SalesCategoryTitleSingular = "Sales Category"
        Variables.TELLERASettings.SalespersonTitle = "Salesperson"
        Variables.TELLERASettings.EventCoordinatorTitle = "Event Coordinator"
    End Sub

    ''' <summary>A list as the form's combo boxes hold it: Description and an Integer ID.</summary>
    Private Shared Sub Fill(ByVal cbo As System.Windows.Forms.ComboBox, ByVal intSelected As Integer)
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Rows.Add("(none)", -1)
        tbl.Rows.Add("Item " & intSelected, intSelected)
        cbo.DataSource = New DataView(tbl)
        cbo.DisplayMember = "Description"
        cbo.ValueMember = "ID"
        cbo.SelectedValue = intSelected
    End Sub

    <Theory>
    <InlineData(False, True)>
    <InlineData(True, False)>
    Public Sub EachBoxGivesSQLWithEveryTableJoinedAndTheNameOnTheNameColumn(ByVal blnContactSearch As Boolean, ByVal blnInitialLoad As Boolean)
        Using New MessageWatcher()
            Variables.TELLERASettings.AutoFillGroupFields = False
            Dim frm As New frmGroupBrowse()
            frm.BindingContext = New BindingContext()
            Find(Of RadioButton)(frm, "rdoContacts").Checked = blnContactSearch
            For Each strName As String In {"txtGroupEmailAddress", "txtGroupExternalReference", "txtGroupCity", "txtGroupState", "txtGroupPhone", "txtContactName", "txtContactEmailAddress", "txtContactCity", "txtContactState", "txtContactPhone"}
                Find(Of TextBox)(frm, strName).Text = strName.Substring(3)
            Next
            Find(Of TextBox)(frm, "txtGroupName").Text = "Acme"
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboGroupType"), 3)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboSalesperson"), 4)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboEventCoordinator"), 5)
            Dim objFilter As New BrowseFilter(BrowseMode.Group)

            GetType(frmGroupBrowse).GetMethod("SetBrowseFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {objFilter, blnInitialLoad})

            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            Assert.Contains("tblGroup.GroupName LIKE N'Acme%'", strSQL)
            Assert.DoesNotContain("tblGroup.ID LIKE", strSQL)
            Assert.Equal(blnContactSearch, strSQL.Contains("tblContact.Contact LIKE N'ContactName%'"))

            ' The grid query goes to the App Facade, JSON-escaped in the request body.
            Using host As New AppFacadeHost(Function(r) Nothing)
                GetType(frmGroupBrowse).GetMethod("GetGroupData", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(Boolean)}, Nothing).Invoke(frm, {False})
                Dim strGridSQL As String = BrowseSqlCheck.SentSQL(Assert.Single(host.Requests))
                Assert.Empty(BrowseSqlCheck.UnopenedTables(strGridSQL))
                Assert.DoesNotContain("AS []", strGridSQL)
                Assert.Contains("tblGroup.GroupName LIKE N'Acme%'", strGridSQL)
                ' The columns the form's own code reads from a grid row by name.
                For Each strColumn As String In {"ID", "Club", "Pic", "GroupStatusID", "Active", "DefaultContactID", "ContactRequired", "Phone 1", "Phone 2", "Phone 1 Label", "Phone 2 Label", "Email Address", "RatePlanID", "Billing Reference", "PO Number", "EventCoordID", "SalesCategoryID", "SalesRepID", "PayTypeID", "VIP"}
                    Assert.Contains(" AS [" & strColumn & "] ", strGridSQL)
                Next

                ' A group's comments tab asks for the comments under the group's parent type, as
                ' the group navigator does.
                Variables.TELLERAUser.GroupBrowseShowDetailTabs = True
                Member(frm, "intGroupID").SetValue(frm, 7)
                Find(Of TabControl)(frm, "tabGroups").SelectedTab = Find(Of TabPage)(frm, "tabComments")
                Invoke(frm, "FillList")
                Dim strComments As String = host.Requests.Single(Function(r) r.Contains("tellera_RES_Comments"))
                Assert.Contains("{""ParameterName"":""@Type"",""Value"":" & CInt(ParentType.Group) & ",", strComments)
            End Using
        End Using
    End Sub

End Class
