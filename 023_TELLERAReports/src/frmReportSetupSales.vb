' Sets up a sales report by collecting a group filter, a date range and options, validating them,
' and then handing off to the base class for printing or preview, or to the MDI parent for data
' analysis. The AutoFillGroupFields setting decides how a group is chosen: a combo box filled from
' the group list plus an "(all)" row, or a text box filled from the parent form's group search.
' intGroupID holds the chosen group for both modes. Print and PrintPreview copy it into numGroupID
' before calling the base class.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Public Class frmReportSetupSales
    Inherits BaseObjects.ReportSetupForm

#Region "Constructor"
    Public Sub New(ByVal objSetup As BaseObjects.ReportSetup)
        MyBase.New(objSetup)
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Private Attributes"
    ''' <summary>
    ''' Starts at All, meaning no group filter, and every group-selection path writes here.
    ''' </summary>
    Private intGroupID As Integer = Common.Constants.All
#End Region

    Public WriteOnly Property EnableNoCharges() As Boolean
        Set(ByVal vData As Boolean)
            Me.chkNoCharges.Enabled = vData
        End Set
    End Property

    Public WriteOnly Property EnableShowDetails() As Boolean
        Set(ByVal vData As Boolean)
            Me.chkShowDetail.Enabled = vData
        End Set
    End Property

    Public ReadOnly Property GroupID() As Integer
        Get
            Return intGroupID
        End Get
    End Property

    ''' <summary>
    ''' Reads from whichever control Load made visible for the current setting, so it matches the
    ''' group the user sees.
    ''' </summary>
    Public ReadOnly Property GroupName() As String
        Get
            If Variables.TELLERASettings.AutoFillGroupFields Then
                Return Me.cboGroup.Text
            Else
                Return Me.txtGroup.Text
            End If
        End Get
    End Property

    Private Sub frmReportSetupSales_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"

            btnAnalyze.Visible = True
            If Variables.TELLERASettings.AutoFillGroupFields Then
                ' An extra "(all)" row with ID All is added to the view's table so the combo can
                ' offer the no-filter choice next to the real groups.
                Dim dvwInactive As DataView = List.Groups(False, False)
                Dim drwInactive As DataRow = dvwInactive.Table.NewRow
                drwInactive("Description") = "(all)"
                drwInactive("ID") = Common.Constants.All
                drwInactive("Active") = 1
                drwInactive("GroupStatusID") = GroupStatus.All
                dvwInactive.Table.Rows.Add(drwInactive)

                Me.cboGroup.DataSource = dvwInactive
                ' On first load intGroupID is still All, so this selects the "(all)" row.
                Me.cboGroup.SelectedValue = Me.intGroupID

                Me.cboGroup.Visible = True
                Me.txtGroup.Visible = False
                Me.btnResetGroup.Visible = False
            Else
                ' In text mode only the All case needs a caption here; a specific group's name is
                ' written by GetGroup after a successful search.
                If Me.intGroupID = Common.Constants.All Then
                    Me.txtGroup.Text = "(all)"
                End If
            End If

            Me.chkIncludeInactiveRooms.Text = "Include Inactive " & Variables.TELLERASettings.RoomTitlePlural & " In Report Data"
            Me.tabReportSetup.SelectedTab = Me.tabDateRange
            Me.calDateStart.Focus()
        Catch eError As Exception
            Functions.ErrorHandler(eError)
        End Try
    End Sub

    Private Sub numGroupID_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numGroupID.ValueChanged
        Try
            ' A zero value is ignored, so it never overwrites intGroupID. Print and PrintPreview
            ' set numGroupID from intGroupID, which raises this event and writes the same value
            ' back.
            If Me.numGroupID.Value <> 0 Then
                Me.intGroupID = CInt(Me.numGroupID.Value)
            End If
        Catch eError As Exception
            Functions.ErrorHandler(eError)
        End Try
    End Sub

    Private Sub btnResetGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnResetGroup.Click
        Try
            intGroupID = Common.Constants.All
            Me.txtGroup.Text = "(all)"
        Catch eError As Exception
            Functions.ErrorHandler(eError)
        End Try
    End Sub

    ''' <summary>
    ''' The browse flag is True only for the search button. The second argument, True only for combo
    ''' events, fills blnCheckGroupAlerts, which the three-argument GetGroup does not read.
    ''' </summary>
    Private Overloads Sub GetGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click, cboGroup.SelectionChangeCommitted, cboGroup.SelectedValueValidated
        Me.GetGroup(sender Is btnGroupSearch, sender Is cboGroup)
    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click
        Me.AnalyzeData()
    End Sub

    Protected Overrides Sub PrintPreview()
        Me.numGroupID.Value = Me.intGroupID
        MyBase.PrintPreview(Me.chkIncludeReportCriteria.Checked)
    End Sub

    Protected Overrides Sub Print()
        Me.numGroupID.Value = Me.intGroupID
        MyBase.Print(Me.chkIncludeReportCriteria.Checked)
    End Sub

    ''' <summary>
    ''' Returns True only when no errors were collected; otherwise the errors are shown and the
    ''' function returns the default False. SelectField runs in Finally on every path.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As Globals.ErrorList) As Boolean
        Try
            Me.ValidateBaseFields(objError)
            ' When no Display Amount is selected, an error is added and the Options tab and combo
            ' are recorded as the field to focus.
            If Me.cboDisplayAmount.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Display Amount is required.")
                Me.SetSelectedField(Me.tabOptions, Me.cboDisplayAmount)
            End If

            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If
        Catch eError As Exception
            Functions.ErrorHandler(eError)
        Finally
            Me.SelectField()
        End Try
    End Function

    Private Overloads Sub GetGroup(ByVal blnGroupBrowse As Boolean)
        GetGroup(blnGroupBrowse, True)
    End Sub

    Private Overloads Sub GetGroup(ByVal blnGroupBrowse As Boolean, ByVal blnCheckGroupAlerts As Boolean)
        Try
            Dim strGroup As String = String.Empty

            If Variables.TELLERASettings.AutoFillGroupFields Then
                If blnGroupBrowse Then
                    ' If the parent's search returns False, the method exits and the combo is left
                    ' unchanged. Otherwise the combo is rebuilt with the "(all)" row and
                    ' reselected by intGroupID.
                    If CType(Me.MdiParent, BaseObjects.BaseForm).GetGroup(Me.intGroupID, strGroup) Then
                        Dim dvwInactive As DataView = List.Groups(False, False)
                        Dim drwInactive As DataRow = dvwInactive.Table.NewRow
                        drwInactive("Description") = "(all)"
                        drwInactive("ID") = Common.Constants.All
                        drwInactive("Active") = 1
                        drwInactive("GroupStatusID") = GroupStatus.All
                        dvwInactive.Table.Rows.Add(drwInactive)


                        Me.cboGroup.DataSource = dvwInactive
                        Me.cboGroup.SelectedValue = Me.intGroupID
                    Else
                        Exit Sub
                    End If
                Else
                    ' With nothing selected, it falls back to All so SelectedItem has a row to
                    ' read.
                    If Me.cboGroup.CheckValueSelected = Common.Constants.EMSIDNothing Then
                        Me.cboGroup.SelectedValue = Common.Constants.All
                    End If

                    Dim drvGroup As DataRowView = CType(Me.cboGroup.SelectedItem, DataRowView)
                    Dim blnOK As Boolean = True

                    ' If the selected ID equals the stored one, nothing changes, so repeated combo
                    ' events for the same group do no work.
                    If Me.intGroupID = drvGroup("ID") Then
                        Exit Sub
                    Else
                        If blnOK Then
                            Me.intGroupID = CInt(drvGroup("ID"))
                        End If
                    End If
                End If
            Else
                If CType(Me.MdiParent, BaseObjects.BaseForm).GetGroup(Me.intGroupID, strGroup) Then
                    Me.txtGroup.Text = strGroup
                End If
            End If

        Catch eError As Exception
            Functions.ErrorHandler(eError)
        End Try
    End Sub
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' The null check covers a call made before the Analyze button exists. After the base
        ' layout, the button is kept level with Close.
        If btnAnalyze Is Nothing = False Then btnAnalyze.Top = btnClose.Top
    End Sub
    Private Sub AnalyzeData()
        Try
            ' Mixed currencies are enabled only for this analysis. Finally resets the flag to
            ' False even when SetReport fails or an exception occurs.
            Me.ReportSetup.IncludeMixedCurrencies = True
            If Not Me.SetReport Then Exit Sub
            CType(Me.MdiParent, BaseObjects.BaseForm).AnalyzeData(Me.ReportData, Me.ReportSetup)
        Catch eError As Exception
            Functions.ErrorHandler(eError)
        Finally
            Me.ReportSetup.IncludeMixedCurrencies = False
        End Try
    End Sub

End Class
