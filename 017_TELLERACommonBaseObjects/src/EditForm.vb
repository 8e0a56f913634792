' Provides a base dialog that edits one TELLERAObject, shows its audit details and writes it back
' when the dialog closes. On Load, FillForm runs the overridable SetFieldDataSources and SetLabels
' hooks and copies the Active flag and audit values into controls. On the first Activated event
' the form does several things: it captures the help keyword and appends the audit tab;
' SetControls walks the control tree to attach handlers that raise a shared dirty flag and then
' clears that flag; FormActivated then re-marks new objects as dirty. OK and Cancel both route
' through SaveAndClose, which reads fields back with GetFieldValues and calls Save only for OK on
' a dirty form. AlignControls lays out the tab control and buttons on first activation and on
' every resize.
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Constants
Imports TELLERA.Common.Globals.Functions

''' <summary>
''' Base dialog for editing one TELLERAObject. Subclasses fill their own tabs through
''' SetFieldDataSources, SetLabels and GetFieldValues. On OK the object is saved only when
''' DataChanged is True.
''' </summary>
Public Class EditForm
    ''' <summary>
    ''' Chains to the parameterless constructor so InitializeComponent runs before the object is
    ''' stored. The object must be set before Load, because FillForm and FormActivated read it
    ''' without a Nothing check.
    ''' </summary>
    Public Sub New(objTELLERAObject As TELLERAObject)
        Me.New()
        objCurrentTELLERAObject = objTELLERAObject
    End Sub
    ''' <summary>
    ''' With this constructor alone, no object is stored. At run time FillForm then dereferences
    ''' Nothing and the exception goes to ErrorHandler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Private Declarations"
    ''' <summary>
    ''' Dirty flag raised by every ChangesMade overload, cleared once by SetControls, and read by
    ''' SaveAndClose to decide whether to save.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Kept so tab switches can restore the checkbox's visibility; the checkbox's own Visible value
    ''' is overwritten on each tab change.
    ''' </summary>
    Private blnShowInActive As Boolean
    ''' <summary>
    ''' Guards SetControls so handlers are attached only once; a second pass would double every
    ''' handler.
    ''' </summary>
    Private blnControlsSet As Boolean
    ''' <summary>
    ''' Records which button closed the dialog. It is set before SaveAndClose runs, so that method
    ''' can tell OK from Cancel.
    ''' </summary>
    Private blnOKClicked As Boolean
#End Region

#Region "Public Constants"
    ''' <summary>
    ''' Replaces the placeholder text "VirtualTELLERA" on labels and group boxes during SetControls.
    ''' </summary>
    Public Const strVirtualLabelText As String = "Virtual TELLERA Settings"
#End Region

#Region "Global Variables"
    ''' <summary>
    ''' Help keyword captured on first activation. It is restored whenever a tab other than the
    ''' audit tab is selected.
    ''' </summary>
    Private strHelpKeyword As String
    Private objCurrentTELLERAObject As TELLERAObject
#End Region

#Region "Properties"
    Public ReadOnly Property TELLERAObject() As TELLERAObject
        Get
            Return objCurrentTELLERAObject
        End Get
    End Property
    ''' <summary>
    ''' Date strings are converted by ConvertAuditDate and shown in the user's short date-time
    ''' format; any other text, including an empty string, is shown unchanged. The getter returns
    ''' the displayed text, not the value that was assigned.
    ''' </summary>
    Public Property DateAdded() As String
        Get
            Return lblDateAdded.Text
        End Get
        Set(ByVal Value As String)
            If IsDate(Value) Then
                lblDateAdded.Text = Format(ConvertAuditDate(CDate(Value)), TELLERAUser.FormatDateTimeShort)
            Else
                lblDateAdded.Text = Value
            End If
        End Set
    End Property
    Public Property AddedBy() As String
        Get
            Return lblAddedBy.Text
        End Get
        Set(ByVal Value As String)
            lblAddedBy.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Formats the same way as DateAdded: date strings are converted and reformatted, while
    ''' non-dates pass through as-is.
    ''' </summary>
    Public Property DateChanged() As String
        Get
            Return lblDateChanged.Text
        End Get
        Set(ByVal Value As String)
            If IsDate(Value) Then
                lblDateChanged.Text = Format(ConvertAuditDate(CDate(Value)), TELLERAUser.FormatDateTimeShort)
            Else
                lblDateChanged.Text = Value
            End If
        End Set
    End Property
    Public Property ChangedBy() As String
        Get
            Return lblChangedBy.Text
        End Get
        Set(ByVal Value As String)
            lblChangedBy.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Public so subclasses or callers can force a save or suppress one before OK is clicked.
    ''' </summary>
    Public Property DataChanged() As Boolean
        Get
            Return blnDataChanged
        End Get
        Set(ByVal Value As Boolean)
            blnDataChanged = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter applies visibility immediately. Afterwards, tab changes hide the checkbox on
    ''' every tab but the first, even when this is True.
    ''' </summary>
    Public Property ShowInActiveCheckBox() As Boolean
        Get
            Return blnShowInActive
        End Get
        Set(ByVal Value As Boolean)
            blnShowInActive = Value
            chkInactive.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' True only when btnOK raised the last click; clicking Cancel resets it to False.
    ''' </summary>
    Public ReadOnly Property OKClicked() As Boolean
        Get
            Return blnOKClicked
        End Get
    End Property
#End Region

#Region "Proctected and Private Methods"
    Private Sub ChangesMade()
        Try
            blnDataChanged = True
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' One name with several signatures lets AddressOf bind to events whose delegates take
    ''' EventArgs, DataColumnChangeEventArgs or DataGridViewCellCancelEventArgs. Each overload only
    ''' sets the dirty flag.
    ''' </summary>
    Private Sub ChangesMade(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            blnDataChanged = True
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    Private Sub ChangesMade(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try
            blnDataChanged = True
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    Private Sub ChangesMade(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        Try
            blnDataChanged = True
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' SelectAll is called late-bound on sender, so entering a text field selects its whole
    ''' contents. A sender without SelectAll throws, and the exception goes to ErrorHandler.
    ''' </summary>
    Private Sub Field_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            sender.SelectAll()
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' A Static local in an instance method is kept per form instance, so this setup runs on the
    ''' first activation only, not on every refocus.
    ''' </summary>
    Private Sub EditForm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Static firstTime As Boolean
        Try
            If Not firstTime Then
                firstTime = True
                strHelpKeyword = hlpHelpProvider.GetHelpKeyword(Me)
                ' Controls.AddRange appends, so the audit tab becomes the last page when it is not
                ' already present.
                If Not tabItem.Contains(tabAudit) Then
                    tabItem.Controls.AddRange(New Control() {tabAudit})
                End If
                AddHandler chkInactive.CheckedChanged, AddressOf ChangesMade
                mnuCheckSpelling.Visible = SpellCheckEnabled
                ' The order matters. SetControls clears the dirty flag, so FormActivated must
                ' follow it, or its new-object flag would be wiped.
                SetControls()
                AlignControls()
                FormActivated()
            End If
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' The audit tab gets an empty help keyword, and every other tab gets the captured one. Nothing
    ''' changes when no keyword was captured.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            If Not (hlpHelpProvider Is Nothing) Then
                If strHelpKeyword <> String.Empty Then
                    If tabItem.SelectedTab Is tabAudit Then
                        hlpHelpProvider.SetHelpKeyword(Me, "")
                    Else
                        hlpHelpProvider.SetHelpKeyword(Me, strHelpKeyword)
                    End If
                End If
            End If
            'Reset chkInactive.Visible
            chkInactive.Visible = blnShowInActive AndAlso tabItem.SelectedIndex = 0
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' Relays out the controls on every resize, so the buttons stay under the tab control.
    ''' </summary>
    Private Sub EditForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AlignControls()
    End Sub
    Private Sub mnuCheckSpelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckSpelling.Click
        CheckSpelling()
    End Sub
    ''' <summary>
    ''' Reapplying the stored flag syncs checkbox visibility before the form shows. FillForm is
    ''' skipped in the designer, where no object exists.
    ''' </summary>
    Private Sub EditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowInActiveCheckBox = blnShowInActive
            If Not Me.DesignMode Then FillForm()
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' Cancel and OK share this handler; only the recorded button identity differs, and
    ''' SaveAndClose decides what happens.
    ''' </summary>
    Protected Overridable Sub btnOK_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles btnCancel.Click, btnOK.Click
        blnOKClicked = (sender Is btnOK)
        SaveAndClose()
    End Sub
    ''' <summary>
    ''' When maximized, the form and its children are invalidated so they all repaint at the new
    ''' size.
    ''' </summary>
    Private Sub EditForm_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            If WindowState = FormWindowState.Maximized Then
                Me.Invalidate(True)
            End If
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once per instance through a Static guard. An ID of 0 or -9999 sets DataChanged, so
    ''' clicking OK on such an object without any edits still calls Save.
    ''' </summary>
    Protected Overridable Sub FormActivated()
        Static blnFormActivated As Boolean
        Try
            If Not blnFormActivated Then
                blnFormActivated = True

                'If a new object set DataChanged to True so it gets saved to the database (defect 3)
                If objCurrentTELLERAObject.ID = 0 OrElse objCurrentTELLERAObject.ID = -9999 Then DataChanged = True

                tabItem.TabStop = True
            End If
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' Iterates the form's top-level controls and hands each one to the overload, which inspects
    ''' that control's children. Top-level controls themselves therefore get no handlers. Clearing
    ''' the flag afterwards drops anything raised before wiring finished, so the form opens clean.
    ''' </summary>
    Private Sub SetControls()
        Try
            Dim ctl As Control
            If Not blnControlsSet Then
                For Each ctl In Me.Controls
                    SetControls(ctl)
                Next
                blnDataChanged = False
                blnControlsSet = True
            End If
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' Each child first gets the placeholder-text check. Then at most one handler set is attached:
    ''' the first matching type check sets blnControlSet, and that blocks every later check.
    ''' </summary>
    Private Sub SetControls(ByVal ctl As Control)
        Try
            Dim blnControlSet As Boolean
            Dim ctlItem As Control
            For Each ctlItem In ctl.Controls
                blnControlSet = False

                'Localized - set virtual label text
                If TypeOf ctlItem Is Label OrElse TypeOf ctlItem Is GroupBox Then
                    ' A label or group box whose text is "VirtualTELLERA" gets
                    ' strVirtualLabelText instead.
                    If ctlItem.Text = "VirtualTELLERA" Then
                        ctlItem.Text = strVirtualLabelText
                    End If
                End If

                'Add handlers for fields to watch for changes
                If Not blnControlSet AndAlso TypeOf ctlItem Is Controls.RichTextBox Then
                    Dim rtf As Controls.RichTextBox
                    rtf = CType(ctlItem, Controls.RichTextBox)
                    AddHandler rtf.TextChanged, AddressOf ChangesMade
                    AddHandler rtf.Enter, AddressOf Field_Enter
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TextBox Then
                    Dim txt As TextBox
                    txt = CType(ctlItem, TextBox)
                    AddHandler txt.TextChanged, AddressOf ChangesMade
                    AddHandler txt.Enter, AddressOf Field_Enter
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is Keyoti.RapidSpell.AYTRichTextBox Then
                    Dim txt As Control
                    txt = CType(ctlItem, Keyoti.RapidSpell.AYTRichTextBox)
                    AddHandler txt.TextChanged, AddressOf ChangesMade
                    AddHandler txt.Enter, AddressOf Field_Enter
                    blnControlSet = True
                End If
                ' The HTML editor marks the form dirty on Leave as well as on HtmlChanged. Simply
                ' tabbing out of it counts as a change.
                If Not blnControlSet AndAlso TypeOf ctlItem Is SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor Then
                    Dim txt As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
                    txt = CType(ctlItem, SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor)
                    AddHandler txt.Leave, AddressOf ChangesMade
                    AddHandler txt.HtmlChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is CheckBox Then
                    Dim chk As CheckBox
                    chk = CType(ctlItem, CheckBox)
                    AddHandler chk.CheckedChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is RadioButton Then
                    Dim rdo As RadioButton
                    rdo = CType(ctlItem, RadioButton)
                    AddHandler rdo.CheckedChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                ' Both combo box types are cast to ComboBox. A committed selection and typed text
                ' each mark the form dirty.
                If Not blnControlSet AndAlso (TypeOf ctlItem Is ComboBox OrElse TypeOf ctlItem Is Controls.ComboBox) Then
                    Dim cb As ComboBox
                    cb = CType(ctlItem, ComboBox)
                    AddHandler cb.SelectionChangeCommitted, AddressOf ChangesMade
                    AddHandler cb.TextChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                ' A double-click is the only list view action that counts as a change here.
                If Not blnControlSet AndAlso (TypeOf ctlItem Is ListView OrElse TypeOf ctlItem Is Controls.ListView) Then
                    Dim lv As ListView
                    lv = CType(ctlItem, ListView)
                    AddHandler lv.DoubleClick, AddressOf ChangesMade
                    blnControlSet = True
                End If
                ' Any button inside a container marks the form dirty when clicked, whatever that
                ' button does.
                If Not blnControlSet AndAlso TypeOf ctlItem Is Button Then
                    Dim btn As Button
                    btn = CType(ctlItem, Button)
                    AddHandler btn.Click, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is Controls.CalendarDropDown Then
                    Dim cdd As Controls.CalendarDropDown
                    cdd = CType(ctlItem, Controls.CalendarDropDown)
                    AddHandler cdd.DateChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is Controls.TimeDropDown Then
                    Dim tdd As Controls.TimeDropDown
                    tdd = CType(ctlItem, Controls.TimeDropDown)
                    AddHandler tdd.TimeChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.CheckBox Then
                    Dim chkBox As TELLERA.Common.Controls.CheckBox
                    chkBox = CType(ctlItem, TELLERA.Common.Controls.CheckBox)
                    AddHandler chkBox.CheckedChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.RadioButton Then
                    Dim rdo As TELLERA.Common.Controls.RadioButton
                    rdo = CType(ctlItem, TELLERA.Common.Controls.RadioButton)
                    AddHandler rdo.CheckedChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                ' Hooks the bound DataTable's ColumnChanged event, so edits made through the grid
                ' or in code on that table both count. Only the data source bound at wiring time
                ' is watched; a grid with no source gets no handler.
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.DataGrid Then
                    Dim ds As DataView
                    Dim dg As TELLERA.Common.Controls.DataGrid
                    dg = CType(ctlItem, TELLERA.Common.Controls.DataGrid)
                    ds = dg.DataSource
                    If ds IsNot Nothing Then
                        AddHandler ds.Table.ColumnChanged, AddressOf ChangesMade
                    End If
                    blnControlSet = True
                End If
                ' CellBeginEdit marks the form dirty as soon as editing starts, even if the value
                ' is left unchanged.
                If Not blnControlSet AndAlso TypeOf ctlItem Is DataGridView Then
                    Dim dg As DataGridView
                    dg = CType(ctlItem, DataGridView)
                    AddHandler dg.CellBeginEdit, AddressOf ChangesMade
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is NumericUpDown Then
                    Dim ud As NumericUpDown
                    ud = CType(ctlItem, NumericUpDown)
                    AddHandler ud.ValueChanged, AddressOf ChangesMade
                    blnControlSet = True
                End If
                ' Custom pickers and combo boxes all raise Updated, which is wired to the same
                ' dirty flag.
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.RoomPicker Then
                    Dim roomPicker As TELLERA.Common.Controls.RoomPicker
                    roomPicker = CType(ctlItem, TELLERA.Common.Controls.RoomPicker)
                    AddHandler roomPicker.Updated, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.Picker Then
                    Dim picker As TELLERA.Common.Controls.Picker
                    picker = CType(ctlItem, TELLERA.Common.Controls.Picker)
                    AddHandler picker.Updated, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is Calendar Then
                    Dim calendarControl As Calendar
                    calendarControl = CType(ctlItem, Calendar)
                    AddHandler calendarControl.Updated, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.LabelComboBox Then
                    Dim labelCombo As TELLERA.Common.Controls.LabelComboBox = CType(ctlItem, TELLERA.Common.Controls.LabelComboBox)
                    AddHandler labelCombo.Updated, AddressOf ChangesMade
                    blnControlSet = True
                End If
                If Not blnControlSet AndAlso TypeOf ctlItem Is TELLERA.Common.Controls.BuildingComboBox Then
                    Dim buildingCombo As TELLERA.Common.Controls.BuildingComboBox
                    buildingCombo = CType(ctlItem, TELLERA.Common.Controls.BuildingComboBox)
                    AddHandler buildingCombo.Updated, AddressOf ChangesMade
                    blnControlSet = True
                End If

                'Recurse through containers looking for controls
                If TypeOf ctlItem Is Panel OrElse TypeOf ctlItem Is TabPage OrElse TypeOf ctlItem Is TabControl OrElse TypeOf ctlItem Is GroupBox OrElse TypeOf ctlItem Is SplitContainer Then
                    SetControls(ctlItem)
                End If
            Next
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
    ''' <summary>
    ''' The subclass hooks run first so their fields are filled before the audit labels. Active is
    ''' stored inverted in chkInactive, and the audit values go through the properties for date
    ''' formatting.
    ''' </summary>
    Protected Overridable Sub FillForm()
        SetFieldDataSources()
        SetLabels()
        chkInactive.Checked = Not (objCurrentTELLERAObject.Active)
        Me.DateAdded = objCurrentTELLERAObject.DateAdded
        Me.AddedBy = objCurrentTELLERAObject.AddedBy
        Me.DateChanged = objCurrentTELLERAObject.DateChanged
        Me.ChangedBy = objCurrentTELLERAObject.ChangedBy
    End Sub
    ''' <summary>
    ''' Empty in the base class; overrides bind lists and combo boxes before values are shown.
    ''' </summary>
    Protected Overridable Sub SetFieldDataSources()
        ' Sub is overridden by individual forms
    End Sub
    ''' <summary>
    ''' Empty in the base class; overrides set caption text for their own fields.
    ''' </summary>
    Protected Overridable Sub SetLabels()
        ' Sub is overridden by individual forms
    End Sub
    ''' <summary>
    ''' The base class writes back only Active, inverting chkInactive. Overrides copy their own
    ''' fields into the object before Save.
    ''' </summary>
    Protected Overridable Sub GetFieldValues()
        objCurrentTELLERAObject.Active = Not (chkInactive.Checked)
    End Sub
    ''' <summary>
    ''' Focus moves to OK before values are read back. The dialog stays open only when Save returns
    ''' False and the object is not Invalid; in that case the field named by SelectedFieldName is
    ''' selected. If Save fails while Invalid is True, DialogResult is still set to OK and the form
    ''' closes. Cancel, or OK with no changes, closes without setting DialogResult here. The Finally
    ''' block restores the cursor even after Exit Sub.
    ''' </summary>
    Protected Overridable Sub SaveAndClose()
        Try
            Cursor = Cursors.WaitCursor
            ' Set Focus to OK button before saving data. Hack to fix window tab in grid bug
            If blnOKClicked Then btnOK.Focus()
            If blnOKClicked AndAlso DataChanged Then
                GetFieldValues()
                If Not objCurrentTELLERAObject.Save() AndAlso Not objCurrentTELLERAObject.Invalid Then
                    Functions.SelectField(Me, objCurrentTELLERAObject.SelectedFieldName)
                    Exit Sub
                End If
                DialogResult = DialogResult.OK
            End If
            Me.Close()
        Catch theException As Exception
            ErrorHandler(theException)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The OS major version picks the margins: below 6 the tab control is 24 narrower and 79
    ''' shorter than the form, otherwise 32 and 81. A DPI setting of 120 removes 18 more from the
    ''' height.
    ''' </summary>
    Protected Overridable Sub AlignControls()
        Try
            If System.Environment.OSVersion.Version.Major < 6 Then
                tabItem.Width = Me.Width - 24
                tabItem.Height = Me.Height - 79
            Else
                tabItem.Width = Me.Width - 32
                tabItem.Height = Me.Height - 81
            End If
            If Not TELLERASettings Is Nothing Then
                If TELLERASettings.DPISettings = 120 Then
                    With tabItem
                        .Height -= 18
                    End With
                End If
            End If
            ' Cancel's right edge lands 8 past the tab's width. For example, a 600-wide form on
            ' version 6 or later gives a 568-wide tab, so Cancel ends at 576; OK then sits 8 to
            ' its left.
            btnCancel.Left = tabItem.Width + 8 - btnCancel.Width
            btnCancel.Top = tabItem.Top + tabItem.Height + 8
            btnOK.Left = btnCancel.Left - (btnOK.Width + 8)
            btnOK.Top = btnCancel.Top
            ' The inactive checkbox aligns with the tab's left edge on the button row, and the
            ' spelling menu is placed 8 to the left of OK.
            chkInactive.Left = tabItem.Left
            chkInactive.Top = btnCancel.Top
            mnuCheckSpelling.Top = btnOK.Top
            mnuCheckSpelling.Left = btnOK.Left - (mnuCheckSpelling.Width + 8)
        Catch theException As Exception
            ErrorHandler(theException)
        End Try
    End Sub
#End Region

End Class
