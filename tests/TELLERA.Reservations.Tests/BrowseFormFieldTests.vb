' Builds the browse forms without showing them, drives their private filter methods by name, and
' reads back the BrowseFilter they fill to check each field's caption, table field and WHERE SQL.
' Every test runs inside a MessageWatcher, so messages the forms raise are collected rather than
' shown and can be asserted on. Combo boxes get small in-memory DataViews, from Fill or inline
' tables, so selection by ID works without a server. The constructor's shared setup runs before
' each test, since xUnit creates a new instance of the class per test.
Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The fields that the browse forms add to their filters, read back as SetField builds them: the
''' columns each browse type lists and the fields that the quick filters, the resource calendar
''' and the group browser add. The forms are built but not shown; their own methods run.
''' </summary>
Public Class BrowseFormFieldTests

    ''' <summary>
    ''' Each test starts from fresh shared globals, with the external reference title fixed before
    ''' any form is built.
    ''' </summary>
    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERASettings.ExternalReferenceTitle = "External Reference"
    End Sub

    ''' <summary>A list as the forms' combo boxes hold it: Description and an Integer ID.</summary>
    Private Shared Sub Fill(ByVal cbo As System.Windows.Forms.ComboBox, ByVal intSelected As Integer, ParamArray aintIDs() As Integer)
        ' MaintainInventory and QuantityAvailable are filled with zeros so that code reading them
        ' from the selected row finds the columns.
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("MaintainInventory", GetType(Integer))
        tbl.Columns.Add("QuantityAvailable", GetType(Integer))
        ' Rows are captioned "Item " plus their ID, so Fill(cbo, 5, 4, 5) lists Item 4 and Item 5
        ' and selects Item 5.
        For Each intID As Integer In aintIDs
            tbl.Rows.Add("Item " & intID, intID, 0, 0)
        Next
        ' With DisplayMember and ValueMember set on a DataView, SelectedValue picks the row whose
        ' ID matches intSelected.
        cbo.DataSource = New DataView(tbl)
        cbo.DisplayMember = "Description"
        cbo.ValueMember = "ID"
        cbo.SelectedValue = intSelected
    End Sub

    ''' <summary>
    ''' Returns the filter the form holds after its own methods have run, so assertions see what the
    ''' form built rather than what the test passed in.
    ''' </summary>
    Private Shared Function Filter(ByVal frm As Form) As BrowseFilter
        Return CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
    End Function

    ''' <summary>
    ''' Each row gives a browse type and the captions, split on "|", that must appear among its
    ''' fields; the check uses Contains, so the list need not be complete or in order.
    ''' </summary>
    <Theory>
    <InlineData(BrowseType.Reservation, "Setup Type|Club|Contact")>
    <InlineData(BrowseType.ReservationDetails, "Setup Type|Club|Contact")>
    <InlineData(BrowseType.Booking, "Club|Contact")>
    <InlineData(BrowseType.SOR, "Date Added|Category|Club|Contact")>
    <InlineData(BrowseType.TransactionItem, "Club|Contact|Category")>
    Public Sub EachBrowseTypeListsItsColumnsWithCaptionAndSQL(ByVal intType As BrowseType, ByVal strCaptions As String)
        Using New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Reservation), intType)
            ' The browse-type combo holds the chosen type (the form adds the saved queries from
            ' the server).
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add(intType.ToString(), CInt(intType))
            ' The combo gets a one-row table with ID set to the type's numeric value, so
            ' SelectedValue settles on that type before InitializeFilter reads it.
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            mcb.DataSource = New DataView(tbl)
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CInt(intType)

            Invoke(frm, "InitializeFilter")

            ' The group, contact, setup, category and service-order date columns each carry
            ' SetField's caption and SQL.
            For Each strCaption As String In strCaptions.Split("|"c)
                ' A field passes only when its caption matches exactly and both TableField and
                ' TableFieldFilter are non-empty, so a caption added with blank SQL fails.
                Assert.Contains(Filter(frm).Fields.Cast(Of BrowseField)(), Function(f) f.FieldName = strCaption AndAlso f.TableField <> String.Empty AndAlso f.TableFieldFilter <> String.Empty)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Quick mode is set directly, then SetFilterSimple turns the contact box into one field; the
    ''' trailing % makes "Ann" match any name starting with Ann, and TempContact is used when the
    ''' contact ID is 0.
    ''' </summary>
    <Fact>
    Public Sub QuickContactFilterSearchesTheContactNameAndItsRemovalClearsTheBox()
        Using New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Reservation), BrowseType.Reservation)
            frm.BindingContext = New BindingContext()
            Member(frm, "intCurrentFilterMode").SetValue(frm, frmBrowse.BrowseFilterMode.QuickMode)
            Dim txtContact As TextBox = Find(Of TextBox)(frm, "txtContact")
            txtContact.Text = "Ann"

            Invoke(frm, "SetFilterSimple")
            ' Single fails if more than one field carries a filter description, so the contact box
            ' must be the only quick box that adds a filter.
            Dim objField As BrowseField = Filter(frm).Fields.Cast(Of BrowseField)().Single(Function(f) f.FilterDescription <> String.Empty)
            Assert.Equal("CASE WHEN tblContact.ID = 0 THEN tblReservation.TempContact ELSE tblContact.Contact END LIKE N'Ann%'", objField.GetWhereSQL().Trim())

            Invoke(frm, "RemoveFilter", True)
            Assert.Equal(String.Empty, txtContact.Text)
        End Using
    End Sub

    ''' <summary>Remove with no filter row picked says so, and the quick filter still follows its boxes.</summary>
    <Fact>
    Public Sub RemoveWithNoRowPickedLeavesTheQuickFilterWorking()
        ' The watcher is named so its Messages can be checked for the prompt RemoveFilter raises
        ' when no filter row is chosen.
        Using w As New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Reservation), BrowseType.Reservation)
            frm.BindingContext = New BindingContext()
            Member(frm, "intCurrentFilterMode").SetValue(frm, frmBrowse.BrowseFilterMode.QuickMode)

            ' RemoveFilter runs before any box is filled; the later SetFilterSimple must still add
            ' the contact field, so a removal with nothing picked may not leave the form unable to
            ' filter.
            Invoke(frm, "RemoveFilter", False)
            Find(Of TextBox)(frm, "txtContact").Text = "Ann"
            Invoke(frm, "SetFilterSimple")

            Assert.Contains("Select (highlight) an item from the list.", w.Messages)
            Assert.Contains(Filter(frm).Fields.Cast(Of BrowseField)(), Function(f) f.FilterDescription <> String.Empty)
        End Using
    End Sub

    <Fact>
    Public Sub BillingModeOffersOnlyTheBillingFields()
        Using New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Billing), BrowseType.Billing)
            ' Billing is set both through the filter's mode and through the form's blnBillingMode
            ' flag before SetFieldList builds the list.
            Member(frm, "blnBillingMode").SetValue(frm, True)

            Invoke(frm, "SetFieldList", True)

            ' The offered fields are read from the dgvFields grid's DataView, with each row's
            ' FieldID converted back to BrowseFieldType.
            Dim lstFields As List(Of BrowseFieldType) = CType(Find(Of DataGridView)(frm, "dgvFields").DataSource, DataView).Cast(Of DataRowView)().Select(Function(r) CType(r("FieldID"), BrowseFieldType)).ToList()
            Assert.Contains(BrowseFieldType.ReservationStatus, lstFields)
            Assert.DoesNotContain(BrowseFieldType.ReservationDateAdded, lstFields)
            Assert.DoesNotContain(BrowseFieldType.RoomDescription, lstFields)
        End Using
    End Sub

    <Fact>
    Public Sub ResourceCalendarFiltersOnTheChosenResource()
        Using New MessageWatcher()
            Dim frm As New frmBrowseCalendar()
            frm.BindingContext = New BindingContext()
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Reservation))
            ' The resource list holds Item 4 and Item 5 with 5 selected, which is why the expected
            ' SQL compares against 5.
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboResourceAdvanced"), 5, 4, 5)

            ' The user commits the choice; the list raises it to the form on its timer's tick.
            GetType(System.Windows.Forms.ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of System.Windows.Forms.ComboBox)(frm, "cboResourceAdvanced"), {EventArgs.Empty})
            ' Ten waits of 20 ms, each followed by DoEvents, give about 200 ms for the list's
            ' timer to tick and raise the commit; if it has not ticked by then, the filter stays
            ' empty and Single fails.
            For i As Integer = 1 To 10
                System.Threading.Thread.Sleep(20)
                Application.DoEvents()
            Next

            ' Single also fails if the commit added the resource field more than once.
            Dim objField As BrowseField = Filter(frm).Fields.Cast(Of BrowseField)().Single()
            Assert.Equal("Resource", objField.FieldName)
            Assert.Equal("tblResource.ID = 5", objField.GetWhereSQL().Trim())
        End Using
    End Sub

    ''' <summary>
    ''' A calendar refresh that fails part way (a resource row with no quantity) gives the browse
    ''' combo back, and the next refresh runs to its end.
    ''' </summary>
    <Fact>
    Public Sub CalendarRefreshRunsAgainAfterAFailedOne()
        Using New MessageWatcher()
            Dim frm As New frmBrowseCalendar()
            frm.BindingContext = New BindingContext()
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Reservation))
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add("Resource by day", CInt(BrowseType.ResourceByDay))
            ' The browse combo holds only the resource-by-day type, selected before SetCalendar
            ' runs.
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            mcb.DataSource = New DataView(tbl)
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CInt(BrowseType.ResourceByDay)
            ' March 2026 is shown (its grid starts on 22 February) and its results are loaded.
            Dim cal As Object = Member(frm, "_calCalendar").GetValue(frm)
            ' Start date, month, year and blnGetData are set directly so that SetCalendar treats
            ' the results as already loaded for that month.
            Member(cal, "dteStartDate").SetValue(cal, #2/22/2026#)
            Member(frm, "intMonth").SetValue(frm, 3)
            Member(frm, "intYear").SetValue(frm, 2026)
            Member(frm, "blnGetData").SetValue(frm, True)
            Dim tblResults As New DataTable("Data")
            tblResults.Columns.Add("Date", GetType(Date))
            tblResults.Columns.Add("Item Quantity", GetType(Double))
            ' The one result row's quantity is DBNull for the first refresh and 2 for the second,
            ' so only the first refresh stops part way.
            tblResults.Rows.Add(#3/10/2026#, DBNull.Value)
            Dim dv As New DataView(tblResults)
            CType(Member(frm, "_dgvResults").GetValue(frm), DevExpress.XtraGrid.GridControl).DataSource = dv

            Invoke(frm, "SetCalendar", False)
            ' This is checked right after the failing call, so the combo's state must be restored
            ' on the failure path too.
            Assert.True(mcb.Enabled)

            ' The row is changed in place; dv wraps the same table, so the next refresh sees the
            ' value 2.
            tblResults.Rows(0)("Item Quantity") = 2
            Invoke(frm, "SetCalendar", False)
            ' Its end limits the grid to undated rows, as no day is picked.
            Assert.Equal("Date Is Null", dv.RowFilter)
        End Using
    End Sub

    <Fact>
    Public Sub GroupBrowseFiltersEachBoxWithCaptionAndSQL()
        Using New MessageWatcher()
            Dim frm As New frmGroupBrowse()
            frm.BindingContext = New BindingContext()
            For Each strName As String In {"txtGroupName", "txtGroupEmailAddress", "txtGroupExternalReference", "txtGroupCity", "txtGroupState", "txtGroupPhone"}
                ' Each box gets its own name minus the eight-character "txtGroup" prefix, so
                ' txtGroupCity holds "City" and its field must read tblGroup.City LIKE N'City%'.
                Find(Of TextBox)(frm, strName).Text = strName.Substring(8)
            Next
            ' Group type selects 3 from -1 and 3, giving tblGroupType.ID = 3. Salesperson and
            ' event coordinator select -1, and the count of at least seven (six boxes plus group
            ' type) holds whether or not they add a field.
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboGroupType"), 3, -1, 3)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboSalesperson"), -1, -1, 3)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboEventCoordinator"), -1, -1, 3)
            Dim objFilter As New BrowseFilter(BrowseMode.Group)

            ' SetBrowseFilter fills the filter passed to it, so the test reads objFilter directly
            ' rather than the form's member.
            Invoke(frm, "SetBrowseFilter", objFilter, False)

            Dim lstFields As List(Of BrowseField) = objFilter.Fields.Cast(Of BrowseField)().ToList()
            Assert.True(lstFields.Count >= 7)
            ' Every field, including any that the -1 combos add, must have a caption, a table
            ' field and SQL starting with tblGroup.
            Assert.All(lstFields, Sub(f)
                                      Assert.NotEqual(String.Empty, f.FieldName)
                                      Assert.NotEqual(String.Empty, f.TableField)
                                      Assert.StartsWith("tblGroup", f.GetWhereSQL().Trim())
                                  End Sub)
            Assert.Contains(lstFields, Function(f) f.GetWhereSQL().Trim() = "tblGroup.City LIKE N'City%'")
            Assert.Contains(lstFields, Function(f) f.GetWhereSQL().Trim() = "tblGroupType.ID = 3")
        End Using
    End Sub

    ''' <summary>A date-time filter of 00:30 opens with its time shown and OK hands the time back.</summary>
    <Fact>
    Public Sub DateTimeFilterAfterMidnightKeepsItsTime()
        Using New MessageWatcher()
            ' The dialog is built for a reservation date-added field, set to equal a time half an
            ' hour after midnight, and shown so that its load code runs before OK is pressed.
            Dim frm As New frmBrowseFilter(New BrowseFieldReservation(New BrowseFilter(BrowseMode.Reservation), BrowseFieldType.ReservationDateAdded))
            frm.InitialOperator = BrowseOperator.EqualTo
            frm.InitialValue1 = #3/2/2026 12:30:00 AM#
            frm.Show()
            Application.DoEvents()

            ' OK must report DateAndTime and give Value1 in the user's short date-time format, so
            ' the 00:30 time is not dropped as though the value were a bare date.
            Find(Of Button)(frm, "btnOK").PerformClick()
            Assert.True(frm.DateAndTime)
            Assert.Equal(Format(#3/2/2026 12:30:00 AM#, Variables.TELLERAUser.FormatDateTimeShort), frm.Value1)
        End Using
    End Sub

End Class
