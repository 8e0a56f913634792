' Checks frmNavigatorTools' resource list by driving the form through reflection. Both tests first
' call LoadCategoryResources, so that the form's SetResources builds the selected-resources view
' and the sub-item selection set. The tests then write rows straight into those tables and call
' the form's own handlers: the remove-all click handler in one test, and SetResourceDetails in the
' other. The second test runs SetResourceDetails through RunClosingDialog and reads the ID lists
' offered by the details dialog's pricing-method and resource-block combo boxes.
Imports TELLERA.Reservations

''' <summary>
''' The Navigator Tools' list of resources to add: removing resources also removes the sub-item
''' choices recorded for them, and a resource's details offer the choices its category allows.
''' </summary>
Public Class NavigatorToolsResourceTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the shared setup runs before
    ''' every test.
    ''' </summary>
    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' Loads the category's resources with no grouping picked, as the form does on the first visit.
    ''' </summary>
    Private Shared Sub LoadCategoryResources(ByVal frm As frmNavigatorTools)
        ' The available-resources view is given an empty table with only a Description column, so
        ' SetResources has a view to work on that holds no resources.
        Dim dtbAvailable As New DataTable()
        dtbAvailable.Columns.Add("Description", GetType(String))
        FormReflection.Member(frm, "dvwResources").SetValue(frm, New DataView(dtbAvailable))
        ' One row with ID -1 makes -1 the grouping combo's value, which is how the tests represent
        ' no grouping picked.
        Dim dtbGroups As New DataTable()
        dtbGroups.Columns.Add("ID", GetType(Integer))
        dtbGroups.Rows.Add(-1)
        Dim cboGrouping As ComboBox = FormReflection.Find(Of ComboBox)(frm, "cboResourceGrouping")
        cboGrouping.DataSource = dtbGroups
        cboGrouping.ValueMember = "ID"
        ' The tests read the selected-resources view and the selections set only after this call.
        FormReflection.Invoke(frm, "SetResources")
    End Sub

    <Fact>
    Public Sub RemoveAll_RemovesEveryResource_AndTheirSubItems()
        Using watcher As New MessageWatcher(), frm As New frmNavigatorTools()
            ' The form builds its selected-resources table and sub-item set on the first visit.
            LoadCategoryResources(frm)
            Dim dtbResources As DataTable = CType(FormReflection.Member(frm, "dvwResourcesSelected").GetValue(frm), DataView).Table
            Dim dtbSubItems As DataTable = CType(FormReflection.Member(frm, "dstSelections").GetValue(frm), DataSet).Tables(0)
            ' Two resources, each with a sub-item chosen.
            For intID As Integer = 1 To 2
                ' NewRow takes the schema that SetResources gave the table; only ID and Sequence
                ' are filled, both with the loop index, so resources 1 and 2 get sequences 1 and
                ' 2.
                Dim drw As DataRow = dtbResources.NewRow()
                drw("ID") = intID
                drw("Sequence") = intID
                dtbResources.Rows.Add(drw)
                ' The values fill the sub-item table's first two columns in order: 1 and 11 for
                ' the first resource, 2 and 12 for the second.
                dtbSubItems.Rows.Add(intID, 10 + intID)
            Next

            ' The form is passed as sender, with empty event args, to fit the click handler's
            ' signature.
            FormReflection.Invoke(frm, "btnResourceRemoveAll_Click", frm, EventArgs.Empty)

            ' Both counts reaching zero shows that the sub-item rows went with the resource rows.
            Assert.Empty(watcher.Messages)
            Assert.Equal(0, dtbResources.Rows.Count)
            Assert.Equal(0, dtbSubItems.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Details_ForAReservationCategory_OfferNoServiceTime()
        Using watcher As New MessageWatcher(), frm As New frmNavigatorTools()
            ' Items are being added from a reservation category, one without service orders.
            FormReflection.Member(frm, "intToolMode").SetValue(frm, frmNavigatorTools.Tool.AddItem)
            Dim dtbCategories As New DataTable()
            dtbCategories.Columns.Add("Description", GetType(String))
            dtbCategories.Columns.Add("ID", GetType(Integer))
            dtbCategories.Columns.Add("ResourceCategoryTypeCode", GetType(String))
            dtbCategories.Columns.Add("Visitor", GetType(Boolean))
            ' Type code RES with Visitor False is the reservation category the test name refers
            ' to.
            dtbCategories.Rows.Add("Tables", 7, "RES", False)
            Dim dgvCategories As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvAddItemCategories")
            dgvCategories.DataSource = dtbCategories
            dgvCategories.Rows(0).Selected = True
            LoadCategoryResources(frm)
            ' One resource has been added to the list, held for the event's time.
            Dim dtbResources As DataTable = CType(FormReflection.Member(frm, "dvwResourcesSelected").GetValue(frm), DataView).Table
            Dim drw As DataRow = dtbResources.NewRow()
            ' Every non-string column gets 0 (False in a Boolean column), so only string columns
            ' are left as DBNull when the dialog reads the row.
            For Each dcl As DataColumn In dtbResources.Columns
                If dcl.DataType IsNot GetType(String) Then drw(dcl) = 0
            Next
            drw("Description") = "Round table"
            drw("Quantity") = 1
            ' EventTime and Flat are the values the assertions expect the dialog to keep offering.
            drw("ResourceBlockID") = TELLERA.Common.Constants.ResourceBlock.EventTime
            drw("PricingMethodID") = TELLERA.Common.Constants.PricingMethod.Flat
            dtbResources.Rows.Add(drw)
            Dim dgvSelected As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvResourcesSelected")
            ' Row 0, the round table, is the highlighted resource whose details are opened.
            dgvSelected.Rows(0).Selected = True
            Dim lstMethods As New List(Of Integer)
            Dim lstBlocks As New List(Of Integer)

            ' The callback receives the frmNavigatorToolsResourceDetails dialog that
            ' SetResourceDetails opens, and copies the IDs out of its two combo boxes' data views
            ' into the lists.
            FormReflection.RunClosingDialog(frm, "SetResourceDetails", GetType(frmNavigatorToolsResourceDetails),
                                            Sub(dlg)
                                                For Each drv As DataRowView In CType(FormReflection.Find(Of ComboBox)(dlg, "cboPricingMethod").DataSource, DataView)
                                                    lstMethods.Add(CInt(drv("ID")))
                                                Next
                                                For Each drv As DataRowView In CType(FormReflection.Find(Of ComboBox)(dlg, "cboResourceBlock").DataSource, DataView)
                                                    lstBlocks.Add(CInt(drv("ID")))
                                                Next
                                            End Sub)

            ' Flat and EventTime stay on offer, while both per-service-time pricing methods and
            ' the service-order block are absent.
            Assert.Contains(CInt(TELLERA.Common.Constants.PricingMethod.Flat), lstMethods)
            Assert.DoesNotContain(CInt(TELLERA.Common.Constants.PricingMethod.PerServiceTime), lstMethods)
            Assert.DoesNotContain(CInt(TELLERA.Common.Constants.PricingMethod.PerHourServiceTime), lstMethods)
            Assert.Contains(CInt(TELLERA.Common.Constants.ResourceBlock.EventTime), lstBlocks)
            Assert.DoesNotContain(CInt(TELLERA.Common.Constants.ResourceBlock.ServiceOrderTime), lstBlocks)
        End Using
    End Sub

End Class
