Imports TELLERA.Common.List
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.BaseObjects

''' <summary>
''' Dialog that builds one browse field's filter: an operator plus the values in dgvSelected, read
''' back through Operator, Values and SaveFilter after an OK result.
''' </summary>
Public Class frmBrowseFilterList
    Inherits GenericForm

#Region " Instance Fields "

    ' Object reference to the Browse Field
    Dim objBrowseField As BrowseField

    Dim intSearchID As Integer
    ''' <summary>
    ''' Index of the grid column holding the ID; 0 until SetListBoxes first sets it.
    ''' </summary>
    Dim intIDColumn As Integer
    Dim intOperator As BrowseOperator
    ''' <summary>
    ''' Backs the Selected grid and is handed to the caller through Values; its table is created by
    ''' InitializeValues.
    ''' </summary>
    Dim dvwValues As New DataView
    Dim blnUseSaveFilter As Boolean
    Dim blnIncludeComboRoomComponents As Boolean

#End Region

#Region " Properties "


    ''' <summary>
    ''' Holds the initial operator until OK, when SetFilter replaces it with the combo value.
    ''' </summary>
    Public ReadOnly Property [Operator]() As BrowseOperator
        Get
            [Operator] = intOperator
        End Get
    End Property

    ''' <summary>
    ''' Returns the live view backing the Selected grid, sorted by Description; its RowFilter is
    ''' empty after each refresh.
    ''' </summary>
    Public ReadOnly Property Values() As DataView
        Get
            Values = dvwValues
        End Get
    End Property

    Public ReadOnly Property SaveFilter() As Boolean
        Get
            SaveFilter = chkSaveFilter.Checked
        End Get
    End Property

    Public WriteOnly Property UseSaveFilter() As Boolean
        Set(ByVal Value As Boolean)
            blnUseSaveFilter = Value
        End Set
    End Property

    Public WriteOnly Property IncludeComboRoomComponents() As Boolean
        Set(ByVal Value As Boolean)
            blnIncludeComboRoomComponents = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads; NotSet makes FillForm take the field's default operator.
    ''' </summary>
    Public WriteOnly Property InitialOperator() As BrowseOperator
        Set(ByVal Value As BrowseOperator)
            intOperator = Value
        End Set
    End Property

#End Region

#Region " Constructors "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Initializes a new instance of the <see cref="frmBrowseFilterList" /> class.
    ''' </summary>
    ''' <param name="objField">The object field.</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal objField As BrowseField)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        objBrowseField = objField

    End Sub


#End Region

#Region " Methods "

#Region " Form Methods "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Just close the form
        Close()

    End Sub

    ''' <summary>
    ''' For the two-level field the second combo is reloaded first, because SetListBoxes reads its
    ''' list from the value in cboParent2.
    ''' </summary>
    Private Sub cboParent_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParent.SelectionChangeCommitted, cboParent.SelectedValueValidated

        ' Is this combo a "ParentChildComboBox2"?
        If Me.objBrowseField.FieldType = BrowseField.FieldDataType.ParentChildComboBox2 Then

            ' Yes -- set the Parent combo box 2.
            Me.SetParentComboBox2()

        End If


        ' Set the listboxes (available and selected)
        Me.SetListBoxes()

    End Sub


    Private Sub cboParent2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParent2.SelectionChangeCommitted, cboParent2.SelectedValueValidated

        ' Set the listboxes (available and selected)
        Me.SetListBoxes()

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Set the filter based on the operator and selected values
        SetFilter()

    End Sub


    ''' <summary>
    ''' All setup waits for Load, so properties set after construction and AddSelectedItem calls are
    ''' in place before the lists are filled.
    ''' </summary>
    Private Sub frmBrowseFilterList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub


    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click

        SetListBoxes()

    End Sub


    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click

        MoveItems(ListAction.All)

    End Sub

    ''' <summary>
    ''' Double-clicking an available row adds the highlighted rows.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        MoveItems(ListAction.Selected)

    End Sub


    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        MoveItems(ListAction.RemoveAll)

    End Sub


    ''' <summary>
    ''' Double-clicking a selected row removes the highlighted rows.
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        MoveItems(ListAction.RemoveSelected)

    End Sub


    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu1000.Click, mnu2500.Click, mnu500.Click, mnu250.Click

        ' Object reference to context menu item
        Dim objChecked As MenuItem
        Dim objContextItem As MenuItem


        objChecked = DirectCast(sender, MenuItem)
        objChecked.Checked = True

        ' RadioCheck only changes the check glyph, so the other items under the same parent are
        ' unchecked here to keep exactly one count chosen.
        For Each objContextItem In objChecked.Parent.MenuItems

            If Not objContextItem Is objChecked Then
                objContextItem.Checked = False
            End If

        Next objContextItem

    End Sub

#End Region

#Region " Private Methods "

    Private Sub SetParentComboBox2()

        Select Case objBrowseField.Field

            Case 244 'reservation.objects.referencefield
                ' The resource list depends on the category now chosen in cboParent.
                cboParent2.DataSource = SelectionResources(CInt(cboParent.CheckValueSelected), True, True)

        End Select

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Sets the listboxes.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub SetListBoxes()
        SetListBoxes(False)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Controls whether or not select top is being called by the form's load procedure.
    ''' </summary>
    ''' <param name="blnInitializing">if set to <c>true</c> [BLN initializing].</param>
    ''' -----------------------------------------------------------------------------
    Private Sub SetListBoxes(ByVal blnInitializing As Boolean)

        ' Object reference to the data view
        Dim dvwAvailable As DataView = Nothing
        ' Object reference to the row view
        Dim drvRow As DataRowView
        ' String used to hold all the names in the values dataview
        Dim strSearch As String = Nothing
        Dim intNumberOfRecords As Integer


        ' Any failure is sent to ErrorHandler and the rest is skipped, leaving both grids and
        ' intIDColumn as they were.
        Try

            ' Set the available listbox based on the browse field type
            Select Case objBrowseField.FieldType

                Case BrowseField.FieldDataType.List

                    ' Retrieve the browse fields data list
                    dvwAvailable = objBrowseField.GetListData

                    ' Will the department security be applied?
                    If objBrowseField.Field = BrowseFieldType.[Department] Then

                        ' Yes -- Security Access Override?
                        If TELLERAUser.Type <> UserType.SystemSupport AndAlso Not TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]) Then

                            ' No -- Do they have a value for their department
                            If dvwAvailable.RowFilter = String.Empty Then

                                ' No -- set the listbox so that only their department will be listed
                                dvwAvailable.RowFilter &= "ID = " & TELLERAUser.DepartmentID

                            Else

                                ' Yes -- set the listbox so that only their department will be listed
                                dvwAvailable.RowFilter = "(" & dvwAvailable.RowFilter & ") AND ID = " & TELLERAUser.DepartmentID

                            End If

                        End If

                    End If

                    ' What browse field is it?
                    Select Case objBrowseField.Field

                        Case BrowseFieldType.DepartmentSearch, BrowseFieldType.GroupSearch

                            ' Removes the Pic column from the returned table itself. Remove throws
                            ' if the column is absent; the catch below then logs it and the grids
                            ' are not rebound.
                            dvwAvailable.Table.Columns.Remove("Pic")

                    End Select

                Case BrowseField.FieldDataType.ParentChildComboBox

                    ' Retrieve the browse fields data list base on the selected combobox value
                    dvwAvailable = objBrowseField.GetListData(CInt(cboParent.CheckValueSelected))

                Case BrowseField.FieldDataType.ParentChildComboBox2

                    ' Retrieve the browse fields data list based on the 2nd combobox selected value
                    dvwAvailable = objBrowseField.GetListData(CInt(cboParent2.CheckValueSelected))

                Case BrowseField.FieldDataType.Search

                    ' Which browse is it?
                    Select Case objBrowseField.Field

                        Case BrowseFieldType.DepartmentSearch, BrowseFieldType.GroupSearch

                            ' If no count item is checked the count stays 0 and is passed on as
                            ' is.
                            If mnu100.Checked Then
                                intNumberOfRecords = 100
                            ElseIf mnu250.Checked Then
                                intNumberOfRecords = 250
                            ElseIf mnu500.Checked Then
                                intNumberOfRecords = 500
                            ElseIf mnu1000.Checked Then
                                intNumberOfRecords = 1000
                            ElseIf mnu2500.Checked Then
                                intNumberOfRecords = 2500
                            End If

                            ' Call select top to get the data based on the number of records passed
                            If blnInitializing Then
                                ' On first load the typed text is ignored; a full wildcard search
                                ' runs only when AutoFillGroupFields is on.
                                If Variables.TELLERASettings.AutoFillGroupFields Then
                                    dvwAvailable = TELLERA.Common.List.Groups(GroupSearchMethod.StartsWith, "%", "%", "%", "%", False, True, True, intNumberOfRecords)
                                Else
                                    dvwAvailable = TELLERA.Common.List.Groups(GroupSearchMethod.StartsWith, "zxqzxqzxq", "%", "%", "%", False, True, True, intNumberOfRecords)
                                End If
                            Else
                                ' A typed * becomes the % wildcard and a % is appended, so "ab*c"
                                ' is sent as "ab%c%" for a starts-with match.
                                dvwAvailable = TELLERA.Common.List.Groups(GroupSearchMethod.StartsWith, txtSearch.Text.Replace("*", "%") & "%", "%", "%", "%", False, True, True, intNumberOfRecords)
                            End If

                            ' Remove the image column from the dataview
                            dvwAvailable.Table.Columns.Remove("Pic")

                        Case BrowseFieldType.BillingReference

                            ' Call select top to get the data based on the search value
                            If blnInitializing Then
                                dvwAvailable = TELLERA.Common.List.BillingReferences("zxqzxqzxq", True, True, TELLERAUser.BillingReferenceNumberOfRecords)
                            Else
                                ' Billing references get % on both sides, so the text may appear
                                ' anywhere; "ab" is sent as "%ab%".
                                dvwAvailable = TELLERA.Common.List.BillingReferences("%" & txtSearch.Text.Replace("*", "%") & "%", True, True, TELLERAUser.BillingReferenceNumberOfRecords)
                            End If


                    End Select

            End Select

            ' Was a dataview returned?
            If Not dvwAvailable Is Nothing Then

                ' Yes - Does the dataview contain the year?
                If objBrowseField.Field <> BrowseFieldType.AssociationMembershipYear Then

                    ' No -- remove items from the dataview so they are not displayed in the listbox more than once
                    For Each drvRow In dvwAvailable

                        ' What browse field is it?
                        If objBrowseField.Field = BrowseFieldType.BillingReference Then

                            ' Apply a filter to the values dataview to see if it contains the name(description)
                            dvwValues.RowFilter = "Description = '" & Convert.ToString(drvRow("Description")).Replace("'", "''") & "'"

                            ' Does the value dataview contain that name?
                            If dvwValues.Count > 0 Then

                                ' Yes -- add the name of this button to the string
                                strSearch &= "'" & Convert.ToString(drvRow("Description")).Replace("'", "''") & "',"

                            End If

                        Else

                            ' Set up the filter to see if the id value has already been selected
                            dvwValues.RowFilter = "ID = " & drvRow("ID")

                            ' Does the value dataview contain the button id?
                            If dvwValues.Count > 0 Then

                                ' Yes -- add the id of this button to the string
                                strSearch &= drvRow("ID") & ","

                            End If

                        End If

                    Next

                    ' Is there a search value created?
                    If strSearch <> String.Empty Then

                        ' Drops the trailing comma, e.g. "3,7," becomes "3,7", so the NOT IN list
                        ' is valid.
                        strSearch = Mid(strSearch, 1, strSearch.Length - 1)

                        ' Billing references are excluded by description, every other field by ID.
                        If objBrowseField.Field = BrowseFieldType.BillingReference Then

                            ' If their is no existing filter than just set this one
                            If dvwAvailable.RowFilter = String.Empty Then

                                ' Set the row filter to conatin any possible Ids that are already selected
                                dvwAvailable.RowFilter = "Description NOT IN (" & strSearch & ")"

                            Else

                                ' Set the row filter to conatin any possible Ids that are already selected
                                dvwAvailable.RowFilter = "(" & dvwAvailable.RowFilter & ") AND Description NOT IN (" & strSearch & ")"

                            End If

                        Else

                            ' If their is no existing filter than just set this one
                            If dvwAvailable.RowFilter = String.Empty Then

                                ' Set the row filter to conatin any possible Ids that are already selected
                                dvwAvailable.RowFilter = "ID NOT IN (" & strSearch & ")"

                            Else

                                ' Set the row filter to conatin any possible Ids that are already selected
                                dvwAvailable.RowFilter = "(" & dvwAvailable.RowFilter & ") AND ID NOT IN (" & strSearch & ")"

                            End If

                        End If

                    End If

                End If

                ' Set the available datagrid data source to the dataview
                dgvAvailable.DataSource = dvwAvailable

                ' Set the headertext on the first column (the id column should be hidden)
                dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"

                ' Has this grid been sorted, sized, or positioned?
                If Not dgvAvailable.ColumnsSaved Then

                    ' No -- Resize the column so that all data fits without wrapping
                    dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

                End If

                ' What browse field did this come from?
                Select Case objBrowseField.Field

                    ' Room grids show room name and building in columns 1 and 2; the headers come
                    ' from the site settings.
                    Case BrowseFieldType.RoomComponents, BrowseFieldType.RoomSearch

                        ' Name the second column and resize it
                        dgvAvailable.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Name"
                        dgvAvailable.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular

                        ' Has this grid been sorted, sized, or positioned?
                        If Not dgvAvailable.ColumnsSaved Then

                            ' No -- Resize the column so that all data fits without wrapping
                            dgvAvailable.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)

                        End If

                End Select

            End If

            ' Remove any existing filter
            dvwValues.RowFilter = String.Empty
            ' Set the selected datagrid data source to the values dataview
            dgvSelected.DataSource = dvwValues
            ' Set the headertext on the first column (the id column should be hidden)
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"
            ' Has this grid been sorted, sized, or positioned?
            If Not dgvSelected.ColumnsSaved Then
                ' No -- Resize the column so that all data fits without wrapping
                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Set the ID column index
            Select Case objBrowseField.Field

                Case BrowseFieldType.UserGroups
                    intIDColumn = 8 'hidden column but it is the group description
                Case BrowseFieldType.UnitAdmin, BrowseFieldType.UnitContract, BrowseFieldType.ResourceRefAgreements, 244, BrowseFieldType.AssociationItemCategory, BrowseFieldType.UnitSearchMultiDomain, BrowseFieldType.ImportUnits, BrowseFieldType.UnitSearch, BrowseFieldType.AccountCodeSearch, BrowseFieldType.GroupBasedAccessRooms, BrowseFieldType.RoomResourceList, BrowseFieldType.StaffSearch
                    intIDColumn = 2
                Case BrowseFieldType.RoomSearch, BrowseFieldType.RoomComponents, BrowseFieldType.FunctionRoomSearch
                    intIDColumn = 4
                Case BrowseFieldType.PromoSponsors, BrowseFieldType.InvitationGroup
                    intIDColumn = 3
                Case BrowseFieldType.DepartmentSearch, BrowseFieldType.GroupSearch
                    intIDColumn = 7
                Case BrowseFieldType.CategoryResources, BrowseFieldType.AcademicPeriod, BrowseFieldType.MeetingIRPClassification, BrowseFieldType.ReservationResourceSearch, BrowseFieldType.DomainUserResourceFilter
                    intIDColumn = 5

            End Select

            ' Fields not listed above fall back to the column just past the visible ones, e.g.
            ' ColumnsVisible = 1 reads the ID from column 1. The value is only replaced while
            ' still 0, so it must stay in step with the ColumnsVisible set in FillForm.
            If intIDColumn = 0 Then intIDColumn = dgvAvailable.ColumnsVisible

        Catch ex As Exception

            ' Write the exception to the log file.
            ErrorHandler(ex)

        End Try

    End Sub


    Private Sub SetFilter()

        ' Validation failures are thrown into the catch below, so ErrorHandler reports them, Close
        ' is never reached and the dialog stays open without an OK result.
        Try


            ' Has an operator been selected?
            If cboOperator.CheckValueSelected = Constants.EMSIDNothing Then

                ' No -- Throw an error
                Throw New Exception("Operator is required.", TELLERAException)

            ElseIf dgvSelected.Rows.Count = 0 Then

                ' No -- Throw an error
                Throw New Exception(TELLERA.Common.Globals.Messages.ValueIsRequired, TELLERAException)

            End If

            ' Get the operator from the operator combo
            intOperator = CType(cboOperator.SelectedValue, BrowseOperator)

            ' btnOK has no DialogResult of its own, so OK is set only here, after validation
            ' passes.
            DialogResult = System.Windows.Forms.DialogResult.OK

            ' Just close the form
            Close()

        Catch ex As Exception

            ' Write the exception to the log file.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Fills the form.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub FillForm()

        Try

            ' Fill the form caption
            Text &= " - " & objBrowseField.FieldName

            ' Initialize the value dataview
            InitializeValues()

            ' Is this the browse field used for searching by year?
            If objBrowseField.Field = BrowseFieldType.AssociationMembershipYear Then

                ' Yes -- show the year and the year control
                lblYear.Visible = True
                numYear.Visible = True

            End If

            ' Add the default values
            cboOperator.DataSource = objBrowseField.GetOperators
            cboOperator.DisplayMember = "Description"
            cboOperator.ValueMember = "ID"

            ' Did the calling browse filter form pass down a default operator?
            If intOperator = BrowseOperator.NotSet Then

                ' No -- Set the operator so the first value is displayed when the form loads
                cboOperator.SelectedValue = objBrowseField.Operator

                ' Set the operator based on the combo box value
                intOperator = CType(cboOperator.SelectedValue, BrowseOperator)


            Else

                ' Yes - set the operator and combo value
                cboOperator.SelectedValue = intOperator

            End If

            ' Set the Number of Records menu based on the user's settings
            Select Case TELLERAUser.GroupBrowseNumberOfRecords

                ' A stored count of 0 is treated as 2500; any value not listed leaves the designer
                ' default of 250 checked.
                Case 0, 2500

                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnu2500.Checked = True

                Case 100

                    mnu100.Checked = True
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnu2500.Checked = False

                Case 250

                    mnu100.Checked = False
                    mnu250.Checked = True
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnu2500.Checked = False

                Case 500

                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = True
                    mnu1000.Checked = False
                    mnu2500.Checked = False

                Case 1000

                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = True
                    mnu2500.Checked = False

            End Select

            ' Set the browse field type
            Select Case objBrowseField.FieldType

                Case BrowseField.FieldDataType.List

                    ' Set the top of the listbox pnl
                    pnlList.Top = pnlSearch.Top

                    ' Make the listbox pnl on the bottom look like the pnl that is on top
                    pnlList.Height += pnlSearch.Height

                Case BrowseField.FieldDataType.ParentChildComboBox2

                    Select Case objBrowseField.Field

                        Case 244 'reservation.objects.referencefield

                            ' Show the top and bottom combo pnls
                            lblParent.Text = "Category:"
                            cboParent.DataSource = TELLERA.Common.List.SelectionCategories(True, True)
                            lblParent2.Text = "Resource:"
                            ' Reads the current value of cboParent, so cboParent.DataSource must
                            ' be assigned first.
                            cboParent2.DataSource = TELLERA.Common.List.SelectionResources(CInt(cboParent.CheckValueSelected), True, True)
                            pnlParent.Visible = True
                            pnlParent2.Visible = True

                    End Select


                Case BrowseField.FieldDataType.ParentChildComboBox

                    Select Case objBrowseField.Field

                        Case BrowseFieldType.CategoryResources, BrowseFieldType.AssociationItemCategory
                            ' Show the top and bottom combo pnls
                            lblParent.Text = "Category:"
                            cboParent.DataSource = TELLERA.Common.List.Categories(True, True, True, False, False, False, False)

                        Case BrowseFieldType.AssociationEventCategory
                            ' Show the top and bottom combo pnls
                            lblParent.Text = "Category:"
                            cboParent.DataSource = TELLERA.Common.List.Categories(True, True, False, False, False, False, False)

                        Case BrowseFieldType.ResourceRefAgreements
                            ' Show the top and bottom combo pnls
                            lblParent.Text = "Category:"
                            cboParent.DataSource = TELLERA.Common.List.Categories(True, True, True, False, False, False, False)

                        Case BrowseFieldType.RoomSearch, BrowseFieldType.RoomComponents, BrowseFieldType.FunctionRoomSearch
                            ' Show the top and bottom combo pnls
                            lblParent.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
                            cboParent.DataSource = TELLERA.Common.List.Buildings(True, True, True, Variables.TELLERAUser.ID)

                        Case BrowseFieldType.UnitSearch, BrowseFieldType.GroupBasedAccessRooms, BrowseFieldType.RoomResourceList
                            ' Show the top and bottom combo pnls
                            lblParent.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"

                            ' Show campus buildings
                            Dim dvwCampusBuildings As DataView
                            If Variables.TELLERAUser.Type = UserType.SystemSupport Then
                                If objBrowseField.Filter IsNot Nothing AndAlso objBrowseField.Filter.Preview Then

                                    ' Support users previewing a filter pass -1 as the domain
                                    ' rather than their default domain.
                                    dvwCampusBuildings = TELLERA.Common.List.CampusBuildings(True, False, -1, 0)

                                Else

                                    dvwCampusBuildings = TELLERA.Common.List.CampusBuildings(True, False, Variables.TELLERAUser.DefaultDomainID, 0)

                                End If


                            Else
                                dvwCampusBuildings = TELLERA.Common.List.CampusBuildings(True, False, Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
                            End If

                            ' The campus lock only narrows the building list for users who are not
                            ' academic unit administrators.
                            If Variables.TELLERAUser.AcademicType <> AcademicType.AcademicUnitAdmin Then

                                If Variables.TELLERASettings.CampusLockUnitRooms Then

                                    dvwCampusBuildings.RowFilter = "(UnitAccess <> 0 AND ID <> 0) OR ID = -1"

                                End If

                            End If

                            cboParent.DataSource = dvwCampusBuildings

                    End Select

                    ' Applied to every parent-child field, including ones with no case above.
                    cboParent.DisplayMember = "Description"
                    cboParent.ValueMember = "ID"
                    pnlParent.Visible = True


                Case BrowseField.FieldDataType.Search

                    ' Show the top combo pnl
                    pnlSearch.Visible = True
                    ' Only group and department searches read the record count from this menu.
                    mnuOptions.Visible = objBrowseField.Field = BrowseFieldType.GroupSearch OrElse objBrowseField.Field = BrowseFieldType.DepartmentSearch

            End Select

            ' Set the visible column count
            Select Case objBrowseField.Field

                Case BrowseFieldType.UserGroups
                    dgvAvailable.ColumnsVisible = 8 'hidden column but it is the group description
                Case BrowseFieldType.RoomSearch, BrowseFieldType.RoomComponents, BrowseFieldType.FunctionRoomSearch
                    ' Set before SetListBoxes(True) below, which falls back to ColumnsVisible as
                    ' the ID column when the field has no fixed index. Room grids show columns 0
                    ' to 2 and keep the ID in column 4.
                    dgvAvailable.ColumnsVisible = 3
                Case 244, BrowseFieldType.UnitSearchMultiDomain, BrowseFieldType.UnitSearch, BrowseFieldType.GroupBasedAccessRooms, BrowseFieldType.RoomResourceList
                    dgvAvailable.ColumnsVisible = 2
            End Select

            ' True makes search fields run their initial query instead of using txtSearch.
            SetListBoxes(True)


        Catch ex As Exception

            ' Write the exception to the log file.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Moves the items.
    ''' </summary>
    ''' <param name="intAction">The action.</param>
    ''' -----------------------------------------------------------------------------
    Private Sub MoveItems(ByVal intAction As ListAction)

        ' Object reference to the selected row
        Dim objSelectedRow As DataGridViewRow
        ' Object reference to the row
        Dim drwRow As DataGridViewRow
        ' Object reference to the row
        Dim drwNewRow As DataRow
        ' Object reference to the row
        Dim drwSelectedRow As DataRow
        ' List of the values to remove from the selected values
        Dim objList As List(Of Object)
        Dim objRow As Object


        Try

            ' Add all buttons, if applicable
            Select Case intAction
                Case ListAction.All

                    ' Only rows still shown in the available grid are copied, and its filter
                    ' already hides selected ones, so no ID is added twice, except for the year
                    ' field, whose list is not narrowed.
                    For Each drwRow In dgvAvailable.Rows

                        ' Rows come from dvwValues.Table so they carry its Description, ID, Year
                        ' and Active columns.
                        drwNewRow = dvwValues.Table.NewRow

                        Select Case objBrowseField.Field

                            Case BrowseFieldType.BillingReference

                                ' Billing references carry no ID; they are matched by Description
                                ' when filtering and removing.
                                drwNewRow.Item("Description") = drwRow.Cells(0).Value

                            Case BrowseFieldType.RoomComponents, BrowseFieldType.FunctionRoomSearch

                                drwNewRow.Item("ID") = drwRow.Cells(intIDColumn).Value
                                drwNewRow.Item("Description") = drwRow.Cells("Room").Value

                            Case BrowseFieldType.RoomSearch

                                drwNewRow.Item("ID") = drwRow.Cells(intIDColumn).Value
                                drwNewRow.Item("Description") = drwRow.Cells("Description").Value

                            Case BrowseFieldType.UserGroups

                                drwNewRow.Item("ID") = drwRow.Cells(intIDColumn).Value
                                drwNewRow.Item("Description") = drwRow.Cells(1).Value

                            Case BrowseFieldType.AssociationMembershipYear

                                drwNewRow.Item("ID") = drwRow.Cells(intIDColumn).Value
                                ' The year is appended to the description, e.g. "Gold" with 2005
                                ' becomes "Gold 2005", and is also stored on its own in Year.
                                drwNewRow.Item("Description") = drwRow.Cells(0).Value & " " & numYear.Value
                                drwNewRow.Item("Year") = numYear.Value

                            Case Else

                                drwNewRow.Item("ID") = drwRow.Cells(intIDColumn).Value
                                drwNewRow.Item("Description") = drwRow.Cells(0).Value

                        End Select


                        ' Does the datagrid contain the active column and is the item active?
                        If dgvAvailable.ActiveColumn AndAlso Not drwRow.Cells("Active").Value Then

                            ' No -- set the item to be inactive
                            drwNewRow.Item("Active") = 0

                        Else

                            ' Set the item active switch
                            drwNewRow.Item("Active") = 1

                        End If

                        ' Add the selected row to the selected datarows
                        dvwValues.Table.Rows.Add(drwNewRow)

                    Next

                    ' Add the selected buttons to the values dataview (only the id and description columns)
                Case ListAction.Selected

                    ' Same copy as for all rows, limited to the highlighted rows of the available
                    ' grid.
                    For Each objSelectedRow In dgvAvailable.SelectedRows

                        drwSelectedRow = dvwValues.Table.NewRow

                        Select Case objBrowseField.Field

                            Case BrowseFieldType.BillingReference

                                drwSelectedRow.Item("Description") = objSelectedRow.Cells(0).Value

                            Case BrowseFieldType.RoomComponents, BrowseFieldType.FunctionRoomSearch

                                drwSelectedRow.Item("ID") = objSelectedRow.Cells(intIDColumn).Value
                                drwSelectedRow.Item("Description") = objSelectedRow.Cells("Room").Value

                            Case BrowseFieldType.RoomSearch

                                drwSelectedRow.Item("ID") = objSelectedRow.Cells(intIDColumn).Value
                                drwSelectedRow.Item("Description") = objSelectedRow.Cells("Description").Value

                            Case BrowseFieldType.UserGroups

                                drwSelectedRow.Item("ID") = objSelectedRow.Cells(intIDColumn).Value
                                drwSelectedRow.Item("Description") = objSelectedRow.Cells(1).Value

                            Case BrowseFieldType.AssociationMembershipYear

                                drwSelectedRow.Item("ID") = objSelectedRow.Cells(intIDColumn).Value
                                drwSelectedRow.Item("Description") = objSelectedRow.Cells(0).Value & " " & numYear.Value
                                drwSelectedRow.Item("Year") = numYear.Value

                            Case Else

                                drwSelectedRow.Item("ID") = objSelectedRow.Cells(intIDColumn).Value
                                drwSelectedRow.Item("Description") = objSelectedRow.Cells(0).Value

                        End Select

                        ' Does the datagrid contain the active column and is the item active?
                        If dgvAvailable.ActiveColumn AndAlso Not objSelectedRow.Cells("Active").Value Then

                            ' No -- set the item to be inactive
                            drwSelectedRow.Item("Active") = 0

                        Else

                            ' Set the item active switch
                            drwSelectedRow.Item("Active") = 1

                        End If

                        ' Add the selected row to the selected datarows
                        dvwValues.Table.Rows.Add(drwSelectedRow)

                    Next

                    ' Remove all selected buttons
                Case ListAction.RemoveAll

                    ' Create the list
                    objList = New List(Of Object)()

                    ' Loop through the rows in the grid
                    For Each drwRow In dgvSelected.Rows

                        ' Add the row to the list
                        If objBrowseField.Field = BrowseFieldType.BillingReference Then
                            ' In the Selected grid cell 0 is Description and cell 1 is ID, from
                            ' the column order in InitializeValues.
                            objList.Add(drwRow.Cells(0).Value)
                        Else
                            objList.Add(drwRow.Cells(1).Value)
                        End If

                    Next

                    ' Loop through each row in the list
                    For Each objRow In objList

                        ' Deleting happens in this second pass so the grid rows are not enumerated
                        ' while dvwValues, their data source, changes under them. Only the first
                        ' match per collected value is deleted, so duplicates go one per entry.
                        If objBrowseField.Field = BrowseFieldType.BillingReference Then
                            dvwValues.RowFilter = "Description = '" & Convert.ToString(objRow).Replace("'", "''") & "'"
                        Else
                            dvwValues.RowFilter = "ID = " & objRow
                        End If

                        ' Does the values dataview contain the row?
                        If dvwValues.Count > 0 Then

                            ' Yes -- remove it
                            dvwValues(0).Delete()

                        End If

                    Next

                    ' Remove selected buttons
                Case ListAction.RemoveSelected

                    ' Create the list
                    objList = New List(Of Object)()

                    ' Loop through each selected row in the selected grid
                    For Each objSelectedRow In dgvSelected.SelectedRows

                        ' Add the row to the list
                        If objBrowseField.Field = BrowseFieldType.BillingReference Then
                            objList.Add(objSelectedRow.Cells(0).Value)
                        Else
                            objList.Add(objSelectedRow.Cells(1).Value)
                        End If

                    Next

                    ' Loop through each row in the list
                    For Each objRow In objList

                        If objBrowseField.Field = BrowseFieldType.BillingReference Then
                            dvwValues.RowFilter = "Description = '" & Convert.ToString(objRow).Replace("'", "''") & "'"
                        Else
                            dvwValues.RowFilter = "ID = " & objRow
                        End If

                        ' Does the values dataview contain the row?
                        If dvwValues.Count > 0 Then

                            ' Yes -- remove it
                            dvwValues(0).Delete()

                        End If

                    Next

            End Select

            ' Set the values and available databoxes
            SetListBoxes()

            ' Clear the selected values box
            dgvSelected.ClearSelection()

        Catch ex As Exception

            ' Write the exception to the log file.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Initializes the values.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub InitializeValues()

        ' Is the dataview initializesed?
        If dvwValues.Table Is Nothing Then

            ' No -- create a data table
            Dim dtb As New DataTable("Data")

            ' Create the columns in the table
            dtb.Columns.Add("Description", GetType(System.String))
            ' Column order is relied on elsewhere: the Selected grid reads Description from cell 0
            ' and ID from cell 1, and its header is put on column 0.
            dtb.Columns.Add("ID", GetType(System.Int32))
            ' Year stays null except for the membership year field.
            dtb.Columns.Add("Year", GetType(System.Int32))
            dtb.Columns.Add("Active", GetType(System.Int32))

            ' Set the table to the dataview
            dvwValues.Table = dtb

            ' Set the dataviews properties
            dvwValues.Sort = "Description"
            ' AllowNew only blocks new rows through the view and the grid; rows are still added
            ' with Table.Rows.Add.
            dvwValues.AllowNew = False
            ' Required for the DataRowView.Delete calls in MoveItems, which fail when the view
            ' does not allow deletes.
            dvwValues.AllowDelete = True

        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Adds the selected item.
    ''' </summary>
    ''' <param name="intID">The ID.</param>
    ''' <param name="strDescription">The description.</param>
    ''' -----------------------------------------------------------------------------
    Public Sub AddSelectedItem(ByVal intID As Integer, ByVal strDescription As String)

        ' Object reference to the row
        Dim drwRow As DataRow


        ' Callable before the form loads, since InitializeValues only builds the table once; Year
        ' is left null and the row is marked active.
        Try

            ' Initialize the values dataview
            InitializeValues()

            ' Create a row for the departments values dataview
            drwRow = dvwValues.Table.NewRow

            drwRow.Item("ID") = intID
            drwRow.Item("Description") = strDescription
            drwRow.Item("Active") = 1

            ' Add the header row to the global datatable
            dvwValues.Table.Rows.Add(drwRow)

        Catch ex As Exception

            ' Write the exception to the log file.
            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#End Region

End Class
