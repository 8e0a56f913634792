Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' Select in the group browser hands back the group with a contact: after a contact search the
''' contact that row found, after a group search the group's default contact. The row is the
''' server's answer to the form's own search.
''' </summary>
Public Class GroupBrowseSelectTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERASettings.BillingReferenceTitleSingular = "Billing Reference"
        Variables.TELLERASettings.PONumberTitle = "PO Number"
    End Sub

    <Theory>
    <InlineData(False, 3)>
    <InlineData(True, 12)>
    Public Sub SelectHandsBackTheFoundContactOrTheGroupsDefault(ByVal blnContactSearch As Boolean, ByVal intContactID As Integer)
        ' Name, type and value of the columns SelectGroup reads; only a contact search asks for
        ' each row's contact.
        Dim lstColumns As New List(Of String) From {"ID:System.Int32:7", "Club:System.String:""Acme""", "Pic:System.Int32:1", "GroupStatusID:System.Int32:-19", "Active:System.Boolean:true",
            "DefaultContactID:System.Int32:3", "ContactRequired:System.Boolean:false", "Phone 1:System.String:""""", "Phone 2:System.String:""""", "Phone 1 Label:System.String:""""",
            "Phone 2 Label:System.String:""""", "Email Address:System.String:""""", "RatePlanID:System.Int32:0", "Billing Reference:System.String:""""", "PO Number:System.String:""""",
            "EventCoordID:System.Int32:0", "SalesCategoryID:System.Int32:0", "SalesRepID:System.Int32:0", "PayTypeID:System.Int32:0", "VIP:System.Boolean:false"}
        If blnContactSearch Then lstColumns.Add("ContactID:System.Int32:12")
        Dim strRow As String = "{" & String.Join(",", lstColumns.Select(Function(s) """" & s.Split(":"c)(0) & """:" & s.Split(":"c)(2))) & "}"
        Dim strTable As String = AppFacadeHost.Table(lstColumns.Select(Function(s) s.Substring(0, s.LastIndexOf(":"c))).ToArray(), strRow)
        Using host As New AppFacadeHost(Function(r) If(r.Contains("[DefaultContactID]"), strTable, Nothing)), watcher As New MessageWatcher()
            Dim frm As New frmGroupBrowse()
            frm.BindingContext = New BindingContext()
            Find(Of RadioButton)(frm, "rdoContacts").Checked = blnContactSearch
            Find(Of TextBox)(frm, If(blnContactSearch, "txtContactName", "txtGroupName")).Text = "A"

            Invoke(frm, "FillGroups")
            Invoke(frm, "SelectGroup")

            Assert.True(watcher.Messages.Count = 0, String.Join(vbNewLine, watcher.Messages))
            Assert.Equal(7, frm.GroupID)
            Assert.Equal(intContactID, frm.ContactID)
        End Using
    End Sub

End Class
