' A report setup form for a general ledger distribution report that collects a department, a
' currency and a group filter, where group ID -1 means "(all)". Depending on the
' AutoFillGroupFields setting, the group is picked either from a combo box bound to the group list
' plus an extra "(all)" row, or through the parent MDI form's group lookup, whose name shows in a
' text box. The chosen ID lives in intGroupID and is copied into numGroupID just before the base
' print or preview runs. A group ID and name set through the properties before Load are applied by
' FillForm after the lists are bound.
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmReportSetupGeneralLedgerDistribution
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    ''' <summary>
    ''' Current group filter; -1 stands for "(all)" and is the starting value.
    ''' </summary>
    Private intGroupID As Integer = -1
    ''' <summary>
    ''' Pending ID from the GroupID setter, consumed by FillForm and then reset to 0, so 0 means
    ''' nothing is pending.
    ''' </summary>
    Private intInitialGroupID As Integer
    Private strInitialGroupName As String

    Public Sub New(ByVal objReportSetup As Common.BaseObjects.ReportSetup)
        MyBase.New(objReportSetup)

        InitializeComponent()
    End Sub

#Region " Public Properties"

    ''' <summary>
    ''' The setter stores the value twice so that FillForm can reapply it after binding cboGroup,
    ''' which would otherwise lose the selection.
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
    ''' Reads whichever control is in use for the current setting, but the setter writes only
    ''' txtGroup; the combo is positioned by ID in FillForm instead.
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

#End Region


#Region " Private Events "

#Region " General Form Functions "

#Region " frmReportSetupGeneralLedgerDistribution_Load "

    Private Sub frmReportSetupGeneralLedgerDistribution_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " numGroupID_ValueChanged "

    Private Sub numGroupID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numGroupID.ValueChanged
        Try
            ' A zero value is ignored, so intGroupID keeps its previous value, including -1.
            If numGroupID.Value <> 0 Then
                intGroupID = CInt(numGroupID.Value)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " btnResetGroup_Click  "

    ''' <summary>
    ''' Only reachable when auto-fill is off, because FillForm hides this button otherwise.
    ''' </summary>
    Private Sub btnResetGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetGroup.Click
        Try
            intGroupID = -1
            txtGroup.Text = "(all)"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " GetGroup "

    Private Sub GetGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click, cboGroup.SelectionChangeCommitted, cboGroup.SelectedValueValidated
        ' Passes True as the browse flag only for the search button, and True as the second flag
        ' only when the combo raised the event.
        GetGroup((sender Is btnGroupSearch), (sender Is cboGroup))
    End Sub

#End Region

#Region "PrintPreview "

    Protected Overrides Sub PrintPreview()
        ' Writes intGroupID back, so -1 reaches numGroupID even though its own change handler
        ' ignores 0.
        numGroupID.Value = intGroupID

        MyBase.PrintPreview()
    End Sub

#End Region

#Region "Print "

    Protected Overrides Sub Print()
        numGroupID.Value = intGroupID

        MyBase.Print()
    End Sub

#End Region

#End Region

#End Region

#Region " Private Form Functions "

#Region "FillForm "

    Private Sub FillForm()
        Try
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"

            cboDepartment.DataSource = Common.List.Departments()

            cboCurrency.DataSource = Common.List.Currencies()

            cboDepartment.SelectedValue = Variables.TELLERAUser.DepartmentID
            ' Department is locked to the user's own unless the user is an admin or has department
            ' selection rights; a locked combo with no match is explicitly cleared.
            cboDepartment.Enabled = (Variables.TELLERAUser.Type = Common.Constants.UserType.Admin OrElse Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[AllowDepartmentSelection]))
            If (Not cboDepartment.Enabled) AndAlso (cboDepartment.SelectedIndex = -1) Then cboDepartment.SelectNothing()

            If cboDepartment.Enabled Then
                ' The tag is assigned only when the combo is editable, before the SetFields call.
                cboDepartment.Tag = "DepartmentID"
            End If
            Common.BaseObjects.Functions.SetFields(Me, ReportSetup.Settings)
            lblDepartment.Enabled = cboDepartment.Enabled

            If Variables.TELLERASettings.AutoFillGroupFields Then
                Dim objGroups As DataView = Common.List.Groups(False, False)

                ' The "(all)" row gets ID -1 so that selecting by intGroupID = -1 lands on it; it
                ' is added to the underlying table of the view.
                Dim objRow As DataRow = objGroups.Table.NewRow
                objRow("Description") = "(all)"
                objRow("ID") = -1
                objRow("Active") = 1
                objRow("GroupStatusID") = Common.Constants.GroupStatus.OK
                objGroups.Table.Rows.Add(objRow)

                cboGroup.DataSource = objGroups
                cboGroup.SelectedValue = intGroupID

                cboGroup.Visible = True
                txtGroup.Visible = False
                btnResetGroup.Visible = False
            Else
                If intGroupID = -1 Then
                    txtGroup.Text = "(all)"
                End If
            End If

            If (Not cboDepartment.Enabled) Then
                AddDisabledControl(cboDepartment)
            End If

            ' Example: GroupID = 42 and GroupName = "North" set before Load give intGroupID 42,
            ' the text "North", and the combo moved to 42; the pending ID is then cleared to 0.
            If (intInitialGroupID <> 0) Then
                intGroupID = intInitialGroupID
                intInitialGroupID = 0

                txtGroup.Text = strInitialGroupName

                If Variables.TELLERASettings.AutoFillGroupFields Then cboGroup.SelectedValue = intGroupID
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region " Public Overrides Functions "

#Region " ValidateFields "

    ''' <summary>
    ''' Returns True only when no errors were collected; when errors are shown or an exception is
    ''' caught, the function falls through and returns False, and SelectField runs in every case.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try
            If cboDepartment.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                objError.Add("Department is required.")
                SetSelectedField(tabDateRange, cboDepartment)
            End If

            ValidateBaseFields(objError)

            If cboCurrency.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                objError.Add("Currency is required.")
                SetSelectedField(tabOptions, cboCurrency)
            End If

            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try
    End Function

#End Region

#End Region

#Region "Private Sub GetGroup to allow Group Browse "

    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean)
        ' Convenience overload that always passes True as the second flag.
        GetGroup(blnGroupBrowse, True)
    End Sub

    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean, ByVal blnCheckGroupAlerts As Boolean)
        Try
            Dim strGroupName As String = String.Empty

            If Variables.TELLERASettings.AutoFillGroupFields Then
                If blnGroupBrowse Then
                    ' If the parent lookup returns False, the method returns without touching the
                    ' list or intGroupID; otherwise the list is rebuilt with its "(all)" row and
                    ' the combo is repositioned on intGroupID.
                    If CType(MdiParent, Common.BaseObjects.BaseForm).GetGroup(intGroupID, strGroupName) Then
                        Dim objGroups As DataView = Common.List.Groups(False, False)

                        Dim objRow As DataRow = objGroups.Table.NewRow
                        objRow("Description") = "(all)"
                        objRow("ID") = -1
                        objRow("Active") = 1
                        objRow("GroupStatusID") = Common.Constants.GroupStatus.OK
                        objGroups.Table.Rows.Add(objRow)

                        cboGroup.DataSource = objGroups
                        cboGroup.SelectedValue = intGroupID
                    Else
                        Return
                    End If
                Else
                    ' An empty combo selection falls back to the "(all)" row, so SelectedItem is
                    ' expected to be a row afterwards.
                    If cboGroup.CheckValueSelected() = Common.Constants.EMSIDNothing Then cboGroup.SelectedValue = -1

                    Dim objDataRowView As DataRowView = CType(cboGroup.SelectedItem, DataRowView)

                    Dim blnValidGroup As Boolean = True

                    ' Reselecting the current group returns early without changing anything.
                    If intGroupID = objDataRowView("ID") Then Return

                    If blnValidGroup Then intGroupID = CInt(objDataRowView("ID"))
                End If
            Else
                ' Text box mode updates the displayed name only when the lookup succeeds.
                If CType(MdiParent, Common.BaseObjects.BaseForm).GetGroup(intGroupID, strGroupName) Then
                    txtGroup.Text = strGroupName
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region
End Class
