' Lets the user set up a billing report, choosing a department, a group (where -1 means all
' groups), transaction types and statement or currency options on top of the shared
' ReportSetupForm behaviour. The current group is kept in intGroupID and mirrored into the
' numGroupID control: PrintPreview and Print copy it there before the base class runs, and SetForm
' reads it back. The group is chosen in one of two ways, set by AutoFillGroupFields: a combo bound
' to the group list plus a synthetic "(all)" row, or a read-only textbox filled from a search
' dialog or a database lookup.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class frmReportSetupBilling
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

#Region " Private Fields "

    ''' <summary>
    ''' Group handed in through GroupID before the form loads; FillForm treats a nonzero value as
    ''' pending, applies it and then resets it to 0.
    ''' </summary>
    Private intInitialGroupID As Integer
    ''' <summary>
    ''' Group the report runs for; -1 stands for all groups and matches the ID of the "(all)" combo
    ''' row.
    ''' </summary>
    Private intGroupID As Integer = -1
    ''' <summary>
    ''' Read only in FillForm, so it must be set before the form loads to make the Options tab
    ''' appear.
    ''' </summary>
    Private blnShowOptions As Boolean
    Private strInitialGroupName As String

#End Region

#Region " Constructor "
    Public Sub New(ByVal objReportSetup As TELLERA.Common.BaseObjects.ReportSetup)
        MyBase.New(objReportSetup)
        InitializeComponent()
    End Sub
#End Region

#Region " Public Properties "

    Public WriteOnly Property ShowOptions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting stores the value both as the current group and as the pending initial group, so
    ''' FillForm can apply it again after SetFields has loaded the saved settings.
    ''' </summary>
    Public Property GroupID() As Integer
        Get
            Return intGroupID
        End Get
        Set(ByVal Value As Integer)
            intInitialGroupID = Value
            intGroupID = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads the combo text or the textbox, depending on AutoFillGroupFields, but setting always
    ''' writes the textbox and remembers the name for FillForm.
    ''' </summary>
    Public Property GroupName() As String
        Get
            If Variables.TELLERASettings.AutoFillGroupFields Then
                Return cboGroup.Text
            Else
                Return txtGroup.Text
            End If
        End Get
        Set(ByVal Value As String)
            strInitialGroupName = Value
            txtGroup.Text = Value
        End Set
    End Property

    Public Property ShowStatementOptions() As Boolean
        Get
            Return pnlStatementOptions.Visible
        End Get
        Set(value As Boolean)
            pnlStatementOptions.Visible = value
        End Set
    End Property

    Public Property ShowUADOption() As Boolean
        Get
            Return pnlShowUAD.Visible
        End Get
        Set(value As Boolean)
            pnlShowUAD.Visible = value
        End Set
    End Property

    Public Property ShowCurrencyOption() As Boolean
        Get
            Return pnlShowCurrency.Visible
        End Get
        Set(value As Boolean)
            pnlShowCurrency.Visible = value
        End Set
    End Property

#End Region

#Region " Event Handlers "
    Private Sub frmReportSetupBilling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' A zero value is ignored, so clearing the control keeps the current group, while -1 still
    ''' selects all groups.
    ''' </summary>
    Private Sub numGroupID_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numGroupID.ValueChanged
        Try
            If numGroupID.Value <> 0 Then intGroupID = numGroupID.Value
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only reachable in textbox mode; FillForm hides this button when the combo is used.
    ''' </summary>
    Private Sub btnResetGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetGroup.Click
        Try
            intGroupID = -1
            txtGroup.Text = "(all)"
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler: the search button opens the browse dialog, and the combo events take the
    ''' selected row instead.
    ''' </summary>
    Private Sub GetGroup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectionChangeCommitted, _
                                                 cboGroup.SelectedValueValidated, _
                                                 btnGroupSearch.Click
        GetGroup(sender Is btnGroupSearch, sender Is cboGroup)
    End Sub

    ''' <summary>
    ''' The group is copied into numGroupID first so the base class picks up the current choice,
    ''' even when it was set only through the combo or the dialog.
    ''' </summary>
    Protected Overrides Sub PrintPreview()
        numGroupID.Value = intGroupID
        MyBase.PrintPreview()
    End Sub

    Protected Overrides Sub Print()
        numGroupID.Value = intGroupID
        MyBase.Print()
    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Relabels controls with the configured terms, binds the lists, then decides which tabs exist
    ''' before SetFields loads the saved settings into the controls.
    ''' </summary>
    Private Sub FillForm()
        Try
            chkShowBillingReference.Text = "Show " + Variables.TELLERASettings.BillingReferenceTitleSingular + ":"
            chkShowPONumber.Text = "Show " + Variables.TELLERASettings.PONumberTitle + ":"
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular + ":"
            chkUseCurrentGroupAddress.Text = "Use Current " + Variables.TELLERASettings.GroupTitleSingular + " Address:"

            cboHeaderMessage.DataSource = List.Messages(True)
            cboDepartment.DataSource = List.Departments
            cboCurrency.DataSource = List.Currencies

            cboDepartment.SelectedValue = Variables.TELLERAUser.DepartmentID

            cboDepartment.Enabled = Variables.TELLERAUser.Type = UserType.System OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection])
            ' A disabled department combo with no match for the user's department is cleared, so
            ' validation reports it as missing.
            If Not cboDepartment.Enabled AndAlso cboDepartment.SelectedIndex = -1 Then cboDepartment.SelectNothing()

            If cboDepartment.Enabled Then cboDepartment.Tag = "DepartmentID"

            ' Combo mode: the "(all)" row with ID -1 is added to the table behind the view, so it
            ' is listed with the real groups and can be selected by value.
            If Variables.TELLERASettings.AutoFillGroupFields Then
                Dim dvwGroup As DataView = TELLERA.Common.List.Groups(False, True)

                Dim drwGroup As DataRow = dvwGroup.Table.NewRow

                drwGroup("Description") = "(all)"
                drwGroup("ID") = -1
                drwGroup("Active") = 1
                drwGroup("GroupStatusID") = GroupStatus.Reserved Or GroupStatus.RFP Or GroupStatus.Unconfirmed Or GroupStatus.TentativePicker

                dvwGroup.Table.Rows.Add(drwGroup)
                cboGroup.DataSource = dvwGroup
                cboGroup.SelectedValue = intGroupID
                cboGroup.Visible = True
                txtGroup.Visible = False
                btnResetGroup.Visible = False
            ElseIf intGroupID = -1 Then
                txtGroup.Text = "(all)"
            End If

            lblDepartment.Enabled = cboDepartment.Enabled
            If Not cboDepartment.Enabled Then Me.AddDisabledControl(cboDepartment)

            ' Both optional tabs are removed first and then added back as needed, so repeated
            ' loads never duplicate them and Transaction Types always comes before Options.
            If tabReportSetup.TabPages.Contains(tabTransactionTypes) Then tabReportSetup.TabPages.Remove(tabTransactionTypes)
            If tabReportSetup.TabPages.Contains(tabOptions) Then tabReportSetup.TabPages.Remove(tabOptions)

            If CType(Me.ReportSetup, ReportSetupBilling).UseTransactionTypes Then
                tabReportSetup.TabPages.Add(tabTransactionTypes)
            End If

            If blnShowOptions Then
                tabReportSetup.TabPages.Add(tabOptions)
            End If

            tabReportSetup.SelectedTab = tabDateRange
            SetFields(Me, ReportSetup.Settings)

            ' Runs after SetFields so that a group passed in through GroupID replaces any group
            ' the settings set through numGroupID; zeroing the pending value stops it from being
            ' applied again.
            If intInitialGroupID <> 0 Then
                intGroupID = intInitialGroupID
                intInitialGroupID = 0
                txtGroup.Text = strInitialGroupName
            ElseIf Not Variables.TELLERASettings.AutoFillGroupFields Then
                SetGroupName()
            End If

            ' The combo is re-synced last because intGroupID may have changed in the steps above.
            If Variables.TELLERASettings.AutoFillGroupFields Then
                cboGroup.SelectedValue = intGroupID
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the name of intGroupID and puts it in the textbox; if no row comes back, the
    ''' textbox keeps its current text, such as "(all)".
    ''' </summary>
    Private Sub SetGroupName()
        Try
            Dim strSQL As String
            Dim dtrReader As DataTableReader
            Dim cmpDataAccess As New DataAccessComponent

            strSQL = "SELECT GroupName FROM dbo.tblGroup WHERE ID = " + intGroupID.ToString
            dtrReader = cmpDataAccess.ExecuteReader(strSQL)

            If dtrReader.Read Then
                txtGroup.Text = dtrReader.Item("GroupName")
            End If

            dtrReader.Close()

            cmpDataAccess.Dispose()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores saved settings: a nonzero numGroupID becomes the current group, then the combo
    ''' selection or the textbox name is brought in line with it.
    ''' </summary>
    Protected Overrides Sub SetForm()
        MyBase.SetForm()

        Try
            If numGroupID IsNot Nothing Then
                If numGroupID.Value <> 0 Then intGroupID = CInt(numGroupID.Value)

                If Variables.TELLERASettings.AutoFillGroupFields Then
                    cboGroup.SelectedValue = intGroupID
                Else
                    If intGroupID = -1 Then
                        txtGroup.Text = "(all)"
                    Else
                        SetGroupName()
                    End If
                End If
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the report setup's transaction types into the picker, and only when the setup, its
    ''' list and the picker all exist.
    ''' </summary>
    Private Sub FillTransactionTypes()
        If ReportSetup IsNot Nothing Then
            If CType(ReportSetup, ReportSetupBilling).TransactionTypes IsNot Nothing Then
                If pikTransactionTypes IsNot Nothing Then pikTransactionTypes.Items = CType(ReportSetup, ReportSetupBilling).TransactionTypes
            End If
        End If
    End Sub

    Protected Overrides Sub SetListBoxes()
        MyBase.SetListBoxes()
        FillTransactionTypes()
    End Sub

    ''' <summary>
    ''' Returns True only when no errors were collected; otherwise it shows the errors and returns
    ''' the default False, which is also the result after an exception. The department check runs
    ''' whether or not the combo is enabled.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Department is required.")
                SetSelectedField(tabDateRange, cboDepartment)
            End If

            Me.ValidateBaseFields(objError)

            If tabReportSetup.TabPages.Contains(tabTransactionTypes) AndAlso _
               pikTransactionTypes.Items.Count = 0 Then
                objError.Add("No Transaction Types have been selected.")
                SetSelectedField(tabTransactionTypes, pikTransactionTypes)
            End If

            ' Currency and header message are required only when the Options tab is present and
            ' their panels were made visible through ShowCurrencyOption or ShowStatementOptions.
            If tabReportSetup.TabPages.Contains(tabOptions) Then

                If pnlShowCurrency.Visible AndAlso cboCurrency.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    objError.Add("Currency is required.")
                    SetSelectedField(tabOptions, cboCurrency)
                End If

                If pnlStatementOptions.Visible AndAlso cboHeaderMessage.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    objError.Add("Header Message is required.")
                    SetSelectedField(tabOptions, cboHeaderMessage)
                End If

            End If

            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)

        Finally
            ' Runs on every path, so the field flagged by SetSelectedField is focused even after
            ' an exception.
            SelectField()

        End Try
    End Function


    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean)
        GetGroup(blnGroupBrowse, True)
    End Sub

    ''' <summary>
    ''' In combo mode, browsing opens the parent form's group dialog and then rebuilds the combo
    ''' from a fresh group list with the "(all)" row. Without browsing, the group is taken from the
    ''' selected combo row. In textbox mode, only the dialog result is used.
    ''' </summary>
    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean, _
                         ByVal blnCheckGroupAlerts As Boolean)
        Try
            Dim strGroupName As String = String.Empty

            If Variables.TELLERASettings.AutoFillGroupFields Then
                If blnGroupBrowse Then
                    ' The dialog receives intGroupID, and the combo is then selected by that
                    ' value; if the dialog is cancelled, the method exits without touching the
                    ' combo.
                    If CType(MyBase.MdiParent, BaseForm).GetGroup(intGroupID, strGroupName, True) Then
                        Dim dvwGroup As DataView = TELLERA.Common.List.Groups(False, True)
                        Dim drwGroup As DataRow = dvwGroup.Table.NewRow

                        drwGroup("Description") = "(all)"
                        drwGroup("ID") = -1
                        drwGroup("Active") = 1
                        drwGroup("GroupStatusID") = GroupStatus.Reserved Or GroupStatus.RFP Or GroupStatus.Unconfirmed Or GroupStatus.TentativePicker

                        dvwGroup.Table.Rows.Add(drwGroup)
                        cboGroup.DataSource = dvwGroup
                        cboGroup.SelectedValue = intGroupID
                    Else
                        Exit Sub
                    End If
                Else
                    ' If nothing valid is selected, the combo falls back to "(all)" (-1) before
                    ' its row is read, so SelectedItem is set for the next step.
                    If cboGroup.CheckValueSelected = Common.Constants.EMSIDNothing Then cboGroup.SelectedValue = -1
                    Dim drwGroupDataRow As DataRowView = cboGroup.SelectedItem
                    Dim blnUse As Boolean = True

                    ' Selecting the group that is already current does nothing; any other row's ID
                    ' becomes the new current group.
                    If intGroupID = drwGroupDataRow("ID") Then
                        Exit Sub
                    ElseIf blnUse Then
                        intGroupID = drwGroupDataRow("ID")
                    End If
                End If
            Else
                ' In textbox mode, only the name is written here; a cancelled dialog leaves the
                ' textbox unchanged.
                If CType(MyBase.MdiParent, BaseForm).GetGroup(intGroupID, strGroupName, True) Then
                    txtGroup.Text = strGroupName
                End If
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
