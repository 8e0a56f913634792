''' <summary>
''' Edits one Setting object, which the constructor hands to the base EditForm. FillForm reads the
''' setting's ValueType, loads its Value into the matching input control and makes that type's panel
''' visible. GetFieldValues goes the other way, writing the control's value back to Value along with
''' a display string for ValueDisplay. For search settings, the chosen ID is kept in _searchValue
''' while the text box shows only the display text. Colors travel as ARGB integers through the
''' BackColor of lblColorValue. The Audit tab is removed each time the form is activated.
''' </summary>
Public Class frmSettingEdit
    Inherits EditForm

#Region "Constructor"

    Sub New(ByVal setting As Setting)

        'Set the TELLERAObject property
        MyBase.New(setting)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Form Methods"

    ''' <summary>
    ''' The base fill runs first and the typed fields follow. The Finally block restores the default
    ''' cursor even when an error is passed to ErrorHandler.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            Dim pnlDisplay As Control

            lblSetting.Text = CType(Me.TELLERAObject, Glance.Setting).SettingDescription

            Select Case CType(Me.TELLERAObject, Glance.Setting).ValueType
                Case Globals.SettingValueType.ComboBox
                    cboValue.DataSource = CType(Me.TELLERAObject, Glance.Setting).GetComboBoxData
                    ' SelectedValue is set after DataSource so that the combo box already holds
                    ' the items it must match against.
                    cboValue.SelectedValue = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblComboBoxValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlComboBox
                Case Globals.SettingValueType.Date
                    calValue.DateSelected = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblDateValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlDate
                Case Globals.SettingValueType.Number
                    ' Only the DevicePollingInterval setting gets two decimal places. Other
                    ' numeric settings keep the control's existing precision.
                    If CType(Me.TELLERAObject, Glance.Setting).SettingCode = "DevicePollingInterval" Then
                        numValue.DecimalPlaces = 2
                    End If
                    numValue.Value = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblNumberValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlNumber
                Case Globals.SettingValueType.Search
                    txtSearchValue.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDisplay
                    lblSearchValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    ' The stored Value is kept here as the search ID, and the text box shows
                    ' ValueDisplay. GetFieldValues writes this ID back, not the text.
                    _searchValue = CType(Me.TELLERAObject, Glance.Setting).Value
                    pnlDisplay = pnlSearch
                Case Globals.SettingValueType.Text
                    txtValue.Text = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblTextValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlText
                Case Globals.SettingValueType.Time
                    timValue.TimeSelected = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblTimeValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlTime
                Case Globals.SettingValueType.YesNo
                    ' Value is treated as a Boolean here, and it picks which radio button starts
                    ' checked.
                    If CType(Me.TELLERAObject, Glance.Setting).Value Then
                        rdoYes.Checked = True
                    Else
                        rdoNo.Checked = True
                    End If
                    lblYesNoValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlYesNo
                Case Globals.SettingValueType.Color
                    ' Value holds a packed ARGB integer. For example, -16777216 is &HFF000000,
                    ' which gives opaque black.
                    lblColorValue.BackColor = Color.FromArgb(CType(Me.TELLERAObject, Glance.Setting).Value)
                    lblColorValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlColor
                Case Globals.SettingValueType.Password
                    txtPasswordValue.Text = CType(Me.TELLERAObject, Glance.Setting).Value
                    lblPasswordValueDescription.Text = CType(Me.TELLERAObject, Glance.Setting).ValueDescription
                    pnlDisplay = pnlPassword
            End Select
            ' Only the panel chosen for this ValueType is shown.
            pnlDisplay.Visible = True
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' This runs after the base class collects its own fields. Each branch mirrors a branch in
    ''' FillForm, so a new ValueType needs a case in both methods.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        Select Case CType(Me.TELLERAObject, Glance.Setting).ValueType
            Case Globals.SettingValueType.ComboBox
                CType(Me.TELLERAObject, Glance.Setting).Value = cboValue.CheckValueSelected()
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = cboValue.Text
            Case Globals.SettingValueType.Date
                CType(Me.TELLERAObject, Glance.Setting).Value = calValue.DateSelected
                ' The stored Value stays a date, and only the display text uses the current user's
                ' short date format.
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = Format(calValue.DateSelected, Common.Globals.Variables.TELLERAUser.FormatDateShort)
            Case Globals.SettingValueType.Number
                CType(Me.TELLERAObject, Glance.Setting).Value = numValue.Value
                ' The display is simply the number itself. For example, 1.25 becomes "1.25".
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = numValue.Value
            Case Globals.SettingValueType.Search
                CType(Me.TELLERAObject, Glance.Setting).Value = _searchValue
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = txtSearchValue.Text
            Case Globals.SettingValueType.Text
                CType(Me.TELLERAObject, Glance.Setting).Value = txtValue.Text
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = txtValue.Text
            Case Globals.SettingValueType.Time
                CType(Me.TELLERAObject, Glance.Setting).Value = timValue.TimeSelected
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = Format(timValue.TimeSelected, Common.Globals.Variables.TELLERAUser.FormatTime)
            Case Globals.SettingValueType.YesNo
                CType(Me.TELLERAObject, Glance.Setting).Value = rdoYes.Checked
                ' Value is stored as a Boolean, while the display text is "Yes" or "No".
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = IIf(rdoYes.Checked, "Yes", "No")
            Case Globals.SettingValueType.Color
                CType(Me.TELLERAObject, Glance.Setting).Value = lblColorValue.BackColor.ToArgb
                ' The display repeats the ARGB integer rather than a color name.
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = lblColorValue.BackColor.ToArgb
            Case Globals.SettingValueType.Password
                CType(Me.TELLERAObject, Glance.Setting).Value = txtPasswordValue.Text
                ' The password is masked in the display, one asterisk per character. A 5-character
                ' password shows "*****", and an empty one shows an empty string.
                CType(Me.TELLERAObject, Glance.Setting).ValueDisplay = Space(txtPasswordValue.Text.Length).Replace(" ", "*")
        End Select

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim search As Setting.SearchSetting
        ' An empty Value in the result means nothing was picked. In that case both the text box
        ' and _searchValue keep their earlier values.
        search = CType(Me.TELLERAObject, Glance.Setting).GetSearchValue

        If search.Value <> String.Empty Then
            txtSearchValue.Text = search.Value
            _searchValue = search.ID
        End If
    End Sub
#End Region

    Private Sub frmSettingEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

            ' The Contains check keeps Remove from running on a tab that is already gone. This
            ' event fires on every activation, not just the first.
            If tabItem.TabPages.Contains(tabAudit) Then
                tabItem.TabPages.Remove(tabAudit)
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region "Color Selector"
    Private Sub GetColor()
        Try
            ' The dialog opens at the current color. Cancelling leaves the label unchanged, and
            ' the label's BackColor is what GetFieldValues saves.
            clrDialog.Color = lblColorValue.BackColor
            If clrDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lblColorValue.BackColor = clrDialog.Color
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnBrowseColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseColor.Click
        GetColor()
    End Sub
#End Region

#Region "Member variables"
    ''' <summary>
    ''' This holds the ID of the search setting's value, set by FillForm and btnSearch_Click and
    ''' read by GetFieldValues.
    ''' </summary>
    Private _searchValue As Integer
#End Region


End Class
