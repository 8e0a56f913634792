' Lets a user pick resources or packages for one service order and saves each pick at once as a
' service order detail. A constructor takes either a ServiceOrder object or a tree
' ServiceOrderNode, and reads category, starting sequence and default quantity from whichever it
' was given. Later methods check objServiceOrder first and otherwise use the node. On Load,
' FillForm builds the resource view and the package grid. SetListBox narrows resources by
' grouping, and SetFilter adds the search text on top of that. Selecting runs SelectResources or
' SelectPackages, which prompt the user, save details with rising sequence numbers and ask the
' navigator form to refresh after each save.
Option Explicit On
#Region " Imports "

Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.List
Imports TELLERA.Configuration

#End Region

Public Class frmResourcePicker
#Region " Fields "

    Dim intResourceID As Integer

    Dim intCategoryID As Integer
    Dim intRatePlanID As Integer
    ''' <summary>
    ''' Sequence for the next saved detail. A constructor seeds it, and each save in either select
    ''' path adds 100 to it, so picks keep their order of entry: 100, 200, 300 when the ServiceOrder
    ''' constructor is used.
    ''' </summary>
    Dim intSequence As Integer
    Dim intRoomID As Integer
    Dim intPricingMethodID As Common.Constants.PricingMethod
    ''' <summary>
    ''' Resource list loaded once in FillForm. SetListBox rewrites its RowFilter and binds it to
    ''' dgvResources, and SetFilter reaches the same view through the grid's DataSource.
    ''' </summary>
    Dim dvwResources As DataView
    Dim dblMinimumCharge As Double
    Dim dblMaxCharge As Double
    Dim dblFlatAmount As Double
    Dim dblHalfDayPrice As Double
    Dim dblFullDayPrice As Double
    Dim dblDiscountPercent As Double
    Dim dblHours As Double
    Dim dblUnitPrice As Double
    Dim objServiceOrder As ServiceOrder
    Dim treServiceOrderNode As Common.Controls.ServiceOrderNode
    Dim blnResourcesAdded As Boolean
    ''' <summary>
    ''' Comes from the constructor; when False, SelectResources skips the stored procedure inventory
    ''' lookup entirely.
    ''' </summary>
    Dim blnInventoryCheckRequired As Boolean
    Dim frmNavigator As frmNavigator
    ''' <summary>
    ''' Base filter captured in parentheses, so grouping and search conditions can be ANDed onto it
    ''' without changing its precedence.
    ''' </summary>
    Dim strResourceFilter As String
    ''' <summary>
    ''' Filter after the grouping step, stored by SetListBox; SetFilter starts from it whenever it
    ''' applies or removes search text.
    ''' </summary>
    Dim strFilter As String
    ''' <summary>
    ''' True only while SetFilter runs. dgvResources_SelectionChanged checks it, so rebinding and
    ''' clearing the grid do not pop up the description panel or move focus.
    ''' </summary>
    Dim blnSettingFilter As Boolean
    ''' <summary>
    ''' Head count from the order or node, compared with a resource's Serves value in
    ''' SelectResources.
    ''' </summary>
    Dim intEstimatedCount As Integer
    ''' <summary>
    ''' Backs CheckInventory; SelectPackages sets it when any saved package item keeps inventory.
    ''' </summary>
    Private _CheckInventory As Boolean

#End Region

#Region " Public Properties "

    Public ReadOnly Property ResourceID() As Integer
        Get
            Return intResourceID
        End Get
    End Property

    Public ReadOnly Property Quantity() As Integer
        Get
            ' Read from the control at call time; CInt rounds a fractional control value to a
            ' whole number.
            Return CInt(numQuantity.Value)
        End Get
    End Property

    Public ReadOnly Property UnitPrice() As Double
        Get
            Return dblUnitPrice
        End Get
    End Property

    Public ReadOnly Property PricingMethodID() As Common.Constants.PricingMethod
        Get
            Return intPricingMethodID
        End Get
    End Property

    Public ReadOnly Property MinimumCharge() As Double
        Get
            Return dblMinimumCharge
        End Get
    End Property

    Public ReadOnly Property MaxCharge() As Double
        Get
            Return dblMaxCharge
        End Get
    End Property

    Public ReadOnly Property FlatAmount() As Double
        Get
            Return dblFlatAmount
        End Get
    End Property

    Public ReadOnly Property HalfDayPrice() As Double
        Get
            Return dblHalfDayPrice
        End Get
    End Property

    Public ReadOnly Property FullDayPrice() As Double
        Get
            Return dblFullDayPrice
        End Get
    End Property

    Public ReadOnly Property DiscountPercent() As Double
        Get
            Return dblDiscountPercent
        End Get
    End Property

    Public ReadOnly Property Hours() As Double
        Get
            Return dblHours
        End Get
    End Property

    ''' <summary>
    ''' Within this form it is only ever set to True, by SelectPackages, and never cleared here.
    ''' </summary>
    Public Property CheckInventory As Boolean
        Get
            Return _CheckInventory
        End Get
        Set
            _CheckInventory = Value
        End Set
    End Property

#End Region

#Region " Event Controls "

    ''' <summary>
    ''' Details are saved as each item is selected, so closing does not undo earlier picks; the
    ''' select paths relabel this button Close after the first save.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnCancel.Click

        Try
            Me.Close()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both a committed pick and a validated value rebuild the grouping filter and reapply any
    ''' search text.
    ''' </summary>
    Private Sub cboGrouping_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cboGrouping.SelectionChangeCommitted, cboGrouping.SelectedValueValidated

        SetListBox()

    End Sub

    ''' <summary>
    ''' The button click and a double-click on either grid share this path; the active tab, not the
    ''' grid that raised the event, decides which select method runs.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnSelect.Click, dgvResources.DoubleClick, dgvPackages.DoubleClick

        Try
            If tabSelector.SelectedTab Is tabResources Then
                SelectResources()
            Else
                SelectPackages()
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvResources_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles dgvResources.SelectionChanged

        Try
            Dim dgvRow As DataGridViewRow

            ' Hidden first so the panel disappears when the new selection has no override row.
            pnlTempResourceDescription.Visible = False
            If dgvResources.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            For Each dgvRow In dgvResources.SelectedRows
                ' A nonzero OverrideDescription means the row needs typed text. During SetFilter
                ' the loop stops here, so the panel stays hidden and focus stays put.
                If Not dgvRow.Cells.Item("OverrideDescription").Value = 0 Then
                    If blnSettingFilter Then
                        Exit For
                    End If
                    pnlTempResourceDescription.Visible = True
                    txtTempResourceDescription.Focus()
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmResourcePicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load

        ' List loading waits until Load, when a constructor has already set category, rate plan
        ' and room.
        FillForm()

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

        ' Each keystroke refilters the bound view while keeping the grouping filter.
        SetFilter()

    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Only builds the controls; none of the fields the other members read are set.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Used when a ServiceOrder object is available; category and room come from it. Default
    ''' quantity follows DefaultQuantityType: Count gives 1, and SetupCount or EstimatedCount give
    ''' that count, falling back to 1 when it is 0. For example, EstimatedCount 0 gives 1 and 45
    ''' gives 45. Any other type leaves the control's designer value.
    ''' </summary>
    Public Sub New(ByRef frmNavigatorForm As frmNavigator, ByVal treParentServiceOrderNode As Common.Controls.ServiceOrderNode,
                   ByRef objParentServiceOrder As ServiceOrder, ByVal intRatePlan As Integer, ByVal blnInventoryCheck As Boolean,
                   ByVal intRoom As Integer)

        MyBase.New()

        InitializeComponent()

        Me.frmNavigator = frmNavigatorForm
        treServiceOrderNode = treParentServiceOrderNode
        objServiceOrder = objParentServiceOrder
        intCategoryID = objServiceOrder.CategoryID
        intRatePlanID = intRatePlan
        ' Fixed start here, unlike the node constructor, which continues from the node's next
        ' sequence number.
        intSequence = 100
        blnInventoryCheckRequired = blnInventoryCheck
        intRoomID = intRoom

        Select Case objServiceOrder.DefaultQuantityType

            Case Common.Constants.DefaultQuantityType.Count
                numQuantity.Value = 1

            Case Common.Constants.DefaultQuantityType.SetupCount
                If objServiceOrder.SetupCount = 0 Then
                    numQuantity.Value = 1
                Else
                    numQuantity.Value = objServiceOrder.SetupCount()
                End If

            Case Common.Constants.DefaultQuantityType.EstimatedCount
                If objServiceOrder.EstimatedCount = 0 Then
                    numQuantity.Value = 1
                Else
                    numQuantity.Value = objServiceOrder.EstimatedCount
                End If

        End Select
        ' Kept whatever the quantity type, for the Serves prompt in SelectResources.
        intEstimatedCount = objServiceOrder.EstimatedCount

    End Sub

    ''' <summary>
    ''' Used when only a tree node exists. SetupCount and, when saving, RoomID are read from the
    ''' node's parent cast to BookingNode, so that parent must be a BookingNode or the cast throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(ByRef frmNavigatorForm As frmNavigator, ByVal treParentServiceOrderNode As Common.Controls.ServiceOrderNode,
                   ByVal intRatePlan As Integer, ByVal blnInventoryCheck As Boolean, ByVal intRoom As Integer)

        MyBase.New()

        InitializeComponent()

        Me.frmNavigator = frmNavigatorForm
        treServiceOrderNode = treParentServiceOrderNode
        intCategoryID = treServiceOrderNode.CategoryID
        intRatePlanID = intRatePlan
        ' Continues after the node's existing details, so new items sort after them.
        intSequence = treParentServiceOrderNode.NextSequenceNumber
        blnInventoryCheckRequired = blnInventoryCheck
        intRoomID = intRoom

        Select Case treServiceOrderNode.DefaultQuantityType

            Case Common.Constants.DefaultQuantityType.Count
                numQuantity.Value = 1

            Case Common.Constants.DefaultQuantityType.SetupCount
                If CType(treServiceOrderNode.Parent, Common.Controls.BookingNode).SetupCount = 0 Then
                    numQuantity.Value = 1
                Else
                    numQuantity.Value = CType(treServiceOrderNode.Parent, Common.Controls.BookingNode).SetupCount()
                End If

            Case Common.Constants.DefaultQuantityType.EstimatedCount
                If treServiceOrderNode.EstimatedCount = 0 Then
                    numQuantity.Value = 1
                Else
                    numQuantity.Value = treServiceOrderNode.EstimatedCount
                End If

        End Select
        intEstimatedCount = treServiceOrderNode.EstimatedCount

    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Order matters here: dvwResources and strResourceFilter must exist before SetListBox, which
    ''' reads both. The package header shows its row count, for example "Package (4)". The window
    ''' title comes from the order if one was given, otherwise from the node.
    ''' </summary>
    Private Sub FillForm()

        Try
            cboGrouping.DataSource = CategoryGroups(intCategoryID, True, True)
            cboGrouping.DisplayMember = "Description"
            cboGrouping.ValueMember = "ID"
            ' SetListBox treats -1 as no grouping, so the full base list shows first.
            cboGrouping.SelectedValue = -1
            dvwResources = Resources(intCategoryID, intRatePlanID, False, False, intRoomID)
            ' Taken before SetListBox rewrites RowFilter, so the original base filter survives
            ' grouping changes.
            strResourceFilter = "(" & dvwResources.RowFilter & ")"
            SetListBox()
            dgvPackages.DataSource = TELLERA.Common.List.Packages(intCategoryID)
            dgvPackages.Columns(0).HeaderText = "Package (" & dgvPackages.RowCount & ")"
            If Not objServiceOrder Is Nothing Then
                Me.Text = objServiceOrder.Category
            ElseIf Not treServiceOrderNode Is Nothing Then
                Me.Text = treServiceOrderNode.Category
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' For each selected package, loads its Resource with the form's room and rate plan and warns
    ''' once if any item is excluded for the room. If the user accepts, each item becomes its own
    ''' detail. The package's own row, whose item ID equals the package ID, gets its price fields
    ''' set. Other items get them only when UsePackageItemPrice is set. Items saved after the
    ''' package's own row carry that row's saved ID in PackageSODID.
    ''' </summary>
    Private Sub SelectPackages()

        Try
            If dgvPackages.SelectedRows.Count = 0 Then
                ' Caught below and passed to ErrorHandler, so the user sees the message and
                ' nothing is saved.
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            End If
            Dim objPackageResource As TELLERA.Configuration.Resource
            Dim blnExcludeAlert As Boolean
            Dim blnCancel As Boolean
            Dim objServiceOrderDetail As ServiceOrderDetail
            Dim intPackageSODID As Integer
            Dim blnShowItemizedPackages As Boolean
            Dim objSelections As frmSelections = Nothing
            For Each dgvRow As DataGridViewRow In dgvPackages.SelectedRows
                blnCancel = False
                blnExcludeAlert = False
                objPackageResource = New Configuration.Resource()
                objPackageResource.RoomID = Me.intRoomID
                objPackageResource.RatePlanID = Me.intRatePlanID
                objPackageResource.Load(CInt(dgvRow.Cells("ID").Value))
                ' Zero-quantity items are dropped and the rest are taken in Sequence order, so
                ' details are saved and numbered in package order.
                objPackageResource.PackageItems.RowFilter = "Quantity > 0"
                objPackageResource.PackageItems.Sort = "Sequence"
                blnShowItemizedPackages = objPackageResource.UsePackageItemPrice
                For Each drvPackageResource As DataRowView In objPackageResource.PackageItems
                    If CBool(drvPackageResource("Excluded")) Then
                        blnExcludeAlert = True
                    End If
                Next
                ' The default button is No, so pressing Enter skips the whole package.
                If blnExcludeAlert Then
                    If MessageBox.Show("One or more Resources in '" & objPackageResource.Description & "' are not compatible with the " &
                        Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ". Do you still wish to add the Package?",
                        "Resource Exclusion", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button2) = DialogResult.No Then

                        blnCancel = True
                    End If
                End If
                If Not blnCancel Then
                    For Each drvPackageResource As DataRowView In objPackageResource.PackageItems
                        If CType(drvPackageResource("MaintainInventory"), Boolean) Then
                            CheckInventory = True
                        End If
                        If Common.Globals.Functions.Nz(drvPackageResource("Alert"), String.Empty) <> String.Empty Then
                            MessageBox.Show(CStr(drvPackageResource("Resource") & ": " & drvPackageResource("Alert")), "Resource Alert",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                        ' Sub-item choices are mandatory here: Cancel is disabled and the dialog
                        ' result is not checked. The choices are saved once the detail has an ID.
                        If CBool(drvPackageResource("SubItemsExist")) Then
                            objSelections = New frmSelections(CInt(drvPackageResource("ID")))
                            objSelections.CancelButtonEnabled = False
                            If Not treServiceOrderNode Is Nothing Then
                                treServiceOrderNode.SelectionsExist = True
                            End If
                            objSelections.ShowDialog(Me)
                        End If

                        ' Details built against a ServiceOrder object are flagged
                        ' ServiceOrderIsNew; the node branch takes the room from the parent
                        ' BookingNode.
                        If objServiceOrder IsNot Nothing Then
                            objServiceOrderDetail = New ServiceOrderDetail(objServiceOrder.ID, intSequence,
                                objServiceOrder.CategoryID, objServiceOrder.Category, objServiceOrder.CategoryType,
                                intRatePlanID, objServiceOrder.DefaultTimeInUseMethod, objServiceOrder.RoomID)
                            objServiceOrderDetail.ServiceOrderIsNew = True
                        Else
                            objServiceOrderDetail = New ServiceOrderDetail(treServiceOrderNode.ID, intSequence,
                                treServiceOrderNode.CategoryID, treServiceOrderNode.Category, treServiceOrderNode.CategoryType,
                                intRatePlanID, treServiceOrderNode.DefaultTimeInUseMethod, CType(treServiceOrderNode.Parent, Common.Controls.BookingNode).RoomID)
                        End If
                        objServiceOrderDetail.PackageSODID = intPackageSODID
                        objServiceOrderDetail.ResourceID = CInt(drvPackageResource("ID"))
                        objServiceOrderDetail.Sequence = intSequence
                        ' The item quantity is multiplied by the package count; for example, 2 per
                        ' package with 3 packages saves 6.
                        objServiceOrderDetail.Quantity = CDbl(drvPackageResource("Quantity")) * numPackageQuantity.Value
                        ' With UsePackageItemPrice off, only the package's own row has these
                        ' fields set, so the price sits on that one line.
                        If drvPackageResource("ID") = dgvRow.Cells("ID").Value OrElse blnShowItemizedPackages Then
                            objServiceOrderDetail.UnitPrice = CDbl(drvPackageResource("Price"))
                            objServiceOrderDetail.PricingMethodID = CType(drvPackageResource("PricingMethodID"), Common.Constants.PricingMethod)
                            objServiceOrderDetail.MinimumCharge = CDbl(drvPackageResource("MinimumCharge"))
                            objServiceOrderDetail.DiscountPercent = CDbl(drvPackageResource("DiscountPercent"))
                            objServiceOrderDetail.MaximumCharge = CDbl(drvPackageResource("MaxCharge"))
                            objServiceOrderDetail.FlatAmount = CDbl(drvPackageResource("FlatAmount"))
                            objServiceOrderDetail.HalfDayPrice = CDbl(drvPackageResource("HalfDayPrice"))
                            objServiceOrderDetail.FullDayPrice = CDbl(drvPackageResource("FullDayPrice"))
                            objServiceOrderDetail.Hours = CDbl(drvPackageResource("Hours"))
                        End If
                        objServiceOrderDetail.Notes = CStr(Common.Globals.Functions.Nz(drvPackageResource("Notes"), String.Empty))
                        objServiceOrderDetail.Internal = CBool(drvPackageResource("Internal"))
                        objServiceOrderDetail.Save()
                        ' Recorded so later items in this package can point at the package line.
                        If drvPackageResource("ID") = dgvRow.Cells("ID").Value Then
                            intPackageSODID = objServiceOrderDetail.ID
                        End If
                        ' SaveSelections needs the saved detail ID, so it must follow Save; the
                        ' dialog is then released for the next item.
                        If CBool(drvPackageResource("SubItemsExist")) AndAlso Not objSelections Is Nothing Then
                            objSelections.SaveSelections(objServiceOrderDetail.ID)
                            objSelections.Dispose()
                            objSelections = Nothing
                        End If

                        ' The next item gets a sequence 100 higher, for example 300 after 200.
                        intSequence += 100
                        blnResourcesAdded = True
                        btnCancel.Text = "&Close"

                        ' Runs after every item and passes the sequence the next item will use.
                        Me.frmNavigator.RefreshBookingDetailItems(objServiceOrder, treServiceOrderNode, intSequence)
                    Next
                End If
            Next

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each selected row passes through, in order: the required description check, the room
    ''' exclusion prompt, the alert, minimum quantity, serves, inventory and sub-item choices. Any
    ''' No sets blnCancel, which skips the remaining steps and the save for that row only. The inner
    ''' Try reports one row's failure and moves on to the next row. The same numQuantity value
    ''' applies to every selected row.
    ''' </summary>
    Private Sub SelectResources()

        Try
            Dim blnCancel As Boolean
            Dim objServiceOrderDetail As ServiceOrderDetail
            Dim blnInventoryConflict As Boolean
            Dim dblTotalInventoryCommitted As Double
            Dim objSelections As frmSelections = Nothing
            Dim strItem As String = String.Empty
            If dgvResources.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            End If
            For Each dgvRow As DataGridViewRow In dgvResources.SelectedRows
                blnCancel = False
                blnInventoryConflict = False
                ' With several rows selected, each message is prefixed with that row's Description
                ' so the user knows which row it concerns.
                If dgvResources.SelectedRows.Count > 1 Then
                    strItem = dgvRow.Cells("Description").Value & ": "
                End If
                Try
                    ' Throwing here skips only this row; the inner Catch reports the message and
                    ' the loop continues.
                    If Not dgvRow.Cells("OverrideDescription").Value = 0 AndAlso
                            txtTempResourceDescription.Text = String.Empty Then

                        txtTempResourceDescription.Focus()
                        Throw New Exception(strItem & "Description is required.", Common.Globals.Variables.TELLERAException)
                    End If
                    Me.ActiveControl = btnSelect
                    If Not dgvRow.Cells("Excluded").Value = 0 Then
                        If MessageBox.Show(strItem & "This Resource is not compatible with the " &
                            Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ". Is it OK to proceed?",
                            "Resource Exclusion", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                            MessageBoxDefaultButton.Button2) = DialogResult.No Then

                            blnCancel = True
                        End If
                    End If
                    If Not blnCancel AndAlso Common.Globals.Functions.Nz(dgvRow.Cells("Alert").Value, String.Empty) <> String.Empty Then
                        MessageBox.Show(CStr(strItem & dgvRow.Cells("Alert").Value), "Resource Alert",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' Zero means no minimum. For example, MinQuantity 10 with quantity 6 asks;
                    ' answering No returns focus to the quantity box.
                    If Not blnCancel AndAlso Not dgvRow.Cells("MinQuantity").Value = 0 Then
                        If dgvRow.Cells("MinQuantity").Value > numQuantity.Value Then
                            If MessageBox.Show(strItem & "Minimum Quantity of " &
                                    dgvRow.Cells("MinQuantity").Value & " is required. " &
                                    "Are you sure you wish to continue?",
                                    "Minimum Quantity", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                    MessageBoxDefaultButton.Button2) = DialogResult.No Then

                                numQuantity.Focus()
                                blnCancel = True
                            End If
                        End If
                    End If

                    ' Asks when the resource has a Serves value and either the quantity is not 1
                    ' or the head count exceeds one unit's Serves. With Serves 8 and quantity 3
                    ' the message says 24 people. With quantity 1 and 50 estimated it asks and
                    ' says 8. With quantity 1 and 5 estimated there is no prompt.
                    If (Not blnCancel AndAlso Not Common.Globals.Functions.Nz(dgvRow.Cells("Serves").Value, 0) = 0) AndAlso
                            (numQuantity.Value <> 1 OrElse (intEstimatedCount > Common.Globals.Functions.Nz(dgvRow.Cells("Serves").Value, 0))) Then
                        If MessageBox.Show("Quantity specified for " & dgvRow.Cells("Description").Value & " (Serves " &
                                dgvRow.Cells("Serves").Value & ") will serve " &
                                numQuantity.Value * dgvRow.Cells("Serves").Value & " people. " &
                                "Are you sure you wish to continue?",
                                "Serves", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

                            blnCancel = True
                        End If
                    End If

                    ' Only when the form was built with the check required and the resource keeps
                    ' inventory.
                    If Not blnCancel AndAlso blnInventoryCheckRequired AndAlso
                            Not dgvRow.Cells("MaintainInventory").Value = 0 AndAlso
                            numQuantity.Value > 0.0 Then 'If 0 quantity is selected, then there is NO conflict (and SPROC blows up)

                        Dim dac As New Common.DataAccessComponent
                        Dim objParameters As SqlParameterCollection = dac.ParameterCollection
                        objParameters.Add("@ResourceID", SqlDbType.Int).Value = dgvRow.Cells("ID").Value
                        If Not objServiceOrder Is Nothing Then
                            objParameters.Add("@BookingID", SqlDbType.Int).Value = objServiceOrder.BookingID
                            objParameters.Add("@ServiceOrderID", SqlDbType.Int).Value = objServiceOrder.ID
                        Else
                            objParameters.Add("@BookingID", SqlDbType.Int).Value = treServiceOrderNode.BookingID
                            objParameters.Add("@ServiceOrderID", SqlDbType.Int).Value = treServiceOrderNode.ID
                        End If
                        ' Reads QuantityUsed for this resource, passing the booking and service
                        ' order IDs from the order if present, otherwise from the node.
                        Dim drr As DataTableReader = dac.ExecuteReader("tellera_RES_ResourceInventory_Used",
                            objParameters)
                        If drr.Read Then
                            ' Conflict when used plus requested exceeds available. For example, 7
                            ' used plus 5 requested against 10 available commits 12 and asks.
                            If Common.Globals.Functions.Nz(drr("QuantityUsed"), 0) + numQuantity.Value >
                                    dgvRow.Cells("QuantityAvailable").Value Then

                                blnInventoryConflict = True
                                dblTotalInventoryCommitted = CDbl(Common.Globals.Functions.Nz(drr("QuantityUsed"), 0)) + numQuantity.Value
                            End If
                        Else
                            ' With no row returned, the request alone is compared with what is
                            ' available.
                            blnInventoryConflict = numQuantity.Value > dgvRow.Cells("QuantityAvailable").Value
                            dblTotalInventoryCommitted = numQuantity.Value
                        End If
                        drr.Close()
                        If blnInventoryConflict Then
                            If MessageBox.Show(strItem & "Inventory for this Resource is " & dgvRow.Cells("QuantityAvailable").Value &
                                ". This will commit " & dblTotalInventoryCommitted & "." & vbCrLf & vbCrLf &
                                "Is it OK to proceed?",
                                "Inventory Conflict", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                                blnCancel = True
                            End If
                        End If
                        dac.Dispose()
                        objParameters = Nothing
                    End If

                    ' Unlike packages, Cancel is allowed here and drops this row; the open dialog
                    ' is kept in objSelections until the detail is saved.
                    If Not blnCancel AndAlso CBool(dgvRow.Cells("SubItemsExist").Value) Then
                        objSelections = New frmSelections(CInt(dgvRow.Cells("ID").Value))
                        If objSelections.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                            blnCancel = True
                        Else
                            If Not treServiceOrderNode Is Nothing Then
                                treServiceOrderNode.SelectionsExist = True
                            End If
                        End If
                    End If

                    If Not blnCancel Then
                        ' Same construction as in SelectPackages: order-based details are flagged
                        ' new, and node-based ones take the room from the parent BookingNode.
                        If objServiceOrder IsNot Nothing Then
                            objServiceOrderDetail = New ServiceOrderDetail(objServiceOrder.ID, intSequence,
                                objServiceOrder.CategoryID, objServiceOrder.Category, objServiceOrder.CategoryType,
                                intRatePlanID, objServiceOrder.DefaultTimeInUseMethod, objServiceOrder.RoomID)
                            objServiceOrderDetail.ServiceOrderIsNew = True
                        Else
                            objServiceOrderDetail = New ServiceOrderDetail(treServiceOrderNode.ID, intSequence,
                                treServiceOrderNode.CategoryID, treServiceOrderNode.Category, treServiceOrderNode.CategoryType,
                                intRatePlanID, treServiceOrderNode.DefaultTimeInUseMethod, CType(treServiceOrderNode.Parent, Common.Controls.BookingNode).RoomID)
                        End If
                        objServiceOrderDetail.ResourceID = CInt(dgvRow.Cells("ID").Value)
                        objServiceOrderDetail.Sequence = intSequence
                        objServiceOrderDetail.Quantity = numQuantity.Value
                        objServiceOrderDetail.UnitPrice = CDbl(dgvRow.Cells("Price").Value)
                        objServiceOrderDetail.PricingMethodID = CType(dgvRow.Cells("PricingMethodID").Value, Common.Constants.PricingMethod)
                        objServiceOrderDetail.MinimumCharge = CDbl(dgvRow.Cells("MinimumCharge").Value)
                        objServiceOrderDetail.DiscountPercent = CDbl(dgvRow.Cells("DiscountPercent").Value)
                        objServiceOrderDetail.MaximumCharge = CDbl(dgvRow.Cells("MaxCharge").Value)
                        objServiceOrderDetail.FlatAmount = CDbl(dgvRow.Cells("FlatAmount").Value)
                        objServiceOrderDetail.HalfDayPrice = CDbl(dgvRow.Cells("HalfDayPrice").Value)
                        objServiceOrderDetail.FullDayPrice = CDbl(dgvRow.Cells("FullDayPrice").Value)
                        objServiceOrderDetail.Hours = CDbl(dgvRow.Cells("Hours").Value)
                        objServiceOrderDetail.Notes = CStr(Common.Globals.Functions.Nz(dgvRow.Cells("Notes").Value, String.Empty))
                        objServiceOrderDetail.Internal = CBool(dgvRow.Cells("Internal").Value)
                        ' The typed text is attached to override rows and then cleared, so the
                        ' next pick does not reuse it.
                        If Not dgvRow.Cells("OverrideDescription").Value = 0 Then
                            objServiceOrderDetail.TempResourceDescription = txtTempResourceDescription.Text
                            txtTempResourceDescription.Text = String.Empty
                        End If
                        objServiceOrderDetail.Save()

                        ' Selections can be saved only once the detail has its ID, so this follows
                        ' Save.
                        If CBool(dgvRow.Cells("SubItemsExist").Value) AndAlso Not objSelections Is Nothing Then
                            objSelections.SaveSelections(objServiceOrderDetail.ID)
                            objSelections.Dispose()
                            objSelections = Nothing
                        End If

                        intSequence += 100
                        blnResourcesAdded = True
                        btnCancel.Text = "&Close"
                        ' Refreshes the navigator after each saved row, passing the next sequence.
                        Me.frmNavigator.RefreshBookingDetailItems(objServiceOrder, treServiceOrderNode, intSequence)

                    End If

                Catch ex As Exception
                    Common.Globals.Functions.ErrorHandler(ex)
                End Try
            Next

            ' When an override row is still selected, focus returns to the description box for the
            ' next attempt.
            If pnlTempResourceDescription.Visible Then
                txtTempResourceDescription.Focus()
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the grouping-level filter on the shared view, rebinds the grid and calls SetFilter
    ''' so any search text is reapplied. For example, with base filter (F) and group 5 the view gets
    ''' ((F)) AND GroupingID = 5; with -1 it gets the base filter alone.
    ''' </summary>
    Private Sub SetListBox()

        Try
            dgvResources.Clear()
            ' A reply of EMSIDNothing resets the combo to -1, so it falls into the no-grouping
            ' branch below.
            If cboGrouping.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboGrouping.SelectedValue = -1
            End If
            If cboGrouping.SelectedValue = -1 Then
                dvwResources.RowFilter = strResourceFilter
            Else
                If strResourceFilter = String.Empty Then
                    dvwResources.RowFilter = "GroupingID = " & cboGrouping.SelectedValue
                Else
                    dvwResources.RowFilter = "(" & strResourceFilter & ") AND GroupingID = " & cboGrouping.SelectedValue
                End If
            End If
            ' Saved before SetFilter so that search text is layered on this value.
            strFilter = dvwResources.RowFilter
            dgvResources.DataSource = dvwResources
            SetFilter()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the search on top of strFilter, updates the header count (for example "Resource
    ''' (12)") and clears the selection so no row starts out picked. blnSettingFilter is reset in
    ''' Finally, so a failure does not leave SelectionChanged suppressed.
    ''' </summary>
    Private Sub SetFilter()

        Try
            blnSettingFilter = True
            ' The local shadows the field, but it is the view SetListBox bound, so both refer to
            ' one DataView.
            Dim dvwResources As DataView = CType(dgvResources.DataSource, DataView)
            If Not txtSearch.Text = String.Empty Then
                ' Single quotes are doubled so the text stays one DataView string literal, and a
                ' typed * or % splits the text. For example, O'Ne*l becomes LIKE '%O''Ne%' AND
                ' ... LIKE '%l%'. strFilter is rebuilt each time, so the LIKE clauses never stack.
                dvwResources.RowFilter = "(" & strFilter & ") AND " & LikeFilter("Description", txtSearch.Text)
            Else
                dvwResources.RowFilter = strFilter
            End If
            dgvResources.Columns(0).HeaderText = "Resource (" &
                dgvResources.Rows.Count & ")"
            ' Auto-sizes the first column only when the grid has no saved column layout, so a
            ' user's widths are kept.
            If Not dgvResources.ColumnsSaved Then
                dgvResources.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            ' This fires SelectionChanged while blnSettingFilter is still True.
            dgvResources.ClearSelection()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            blnSettingFilter = False
        End Try

    End Sub

#End Region
End Class
