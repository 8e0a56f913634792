' Provides a base dialog for editing one TELLERAObject, with derived forms supplying fields
' through the overridable hooks. Load calls FillForm to copy the object's values into the
' controls. The first Activated then attaches the ChangesMade handlers to supported controls
' through the recursive SetControls and clears the dirty flag. Because Load fires before
' Activated, the values written by FillForm never mark the form changed. Both OK and Cancel go to
' SaveAndClose, which calls GetFieldValues and saves only when OK was pressed and blnDataChanged
' is set.
Imports TELLERA.Common.Globals
Public Class EditForm

#Region " Class Variables "
    ''' <summary>
    ''' Dirty flag shared by the whole form: every ChangesMade overload sets it, SetControls clears
    ''' it after wiring, FormActivated forces it for new objects, and SaveAndClose saves only when
    ''' it is True.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Remembers the requested visibility of chkInactive, because switching tabs hides the box on
    ''' any tab but the first and must know whether to show it again.
    ''' </summary>
    Private blnShowInActive As Boolean
    ''' <summary>
    ''' Lets the parameterless SetControls run its wiring once, so each handler is attached a single
    ''' time.
    ''' </summary>
    Private blnControlsSet As Boolean
    ''' <summary>
    ''' True only when the last button press came from btnOK; a Cancel press sets it back to False.
    ''' </summary>
    Private blnOKClicked As Boolean
    ''' <summary>
    ''' Replacement text that SetControls gives to any Label or GroupBox whose text is exactly
    ''' "VirtualTELLERA".
    ''' </summary>
    Public Const strVirtualLabelText As String = "Virtual TELLERA Settings"
    ''' <summary>
    ''' Help keyword captured at first activation, restored whenever a tab other than tabAudit is
    ''' selected.
    ''' </summary>
    Private strHelpKeyword As String
    ''' <summary>
    ''' Object being edited; FillForm and FormActivated read it without a Nothing check, so forms
    ''' built with the parameterless constructor need it set some other way before Load.
    ''' </summary>
    Private objCurrentTELLERAObject As TELLERAObject

#End Region

#Region " Declarations "
    ''' <summary>
    ''' Chains to the parameterless constructor so the designer controls exist before the object is
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal objTELLERAObject As TELLERAObject)

        Me.New()
        objCurrentTELLERAObject = objTELLERAObject

    End Sub

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public ReadOnly Property TELLERAObject() As TELLERAObject
        Get
            Return objCurrentTELLERAObject
        End Get
    End Property
#End Region

#Region " Methods/Properties "

    ''' <summary>
    ''' Setter: text that IsDate accepts is passed through ConvertAuditDate and shown in the user's
    ''' short date-time format; any other text, an empty string included, is shown unchanged.
    ''' </summary>
    Public Property DateAdded() As String
        Get
            Return lblDateAdded.Text
        End Get
        Set(ByVal Value As String)

            If IsDate(Value) Then
                lblDateAdded.Text = Format(Functions.ConvertAuditDate(CDate(Value)), TELLERAUser.FormatDateTimeShort)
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
    ''' Uses the same date conversion as DateAdded, applied to the last-change stamp.
    ''' </summary>
    Public Property DateChanged() As String
        Get
            Return lblDateChanged.Text
        End Get
        Set(ByVal Value As String)

            If IsDate(Value) Then
                lblDateChanged.Text = Format(Functions.ConvertAuditDate(CDate(Value)), TELLERAUser.FormatDateTimeShort)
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

    Public Property DataChanged() As Boolean
        Get
            Return blnDataChanged
        End Get
        Set(ByVal Value As Boolean)
            blnDataChanged = Value
        End Set
    End Property

    ''' <summary>
    ''' Setter stores the flag and applies it at once; Load assigns it again so the box matches the
    ''' flag once the form is loading.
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

    Public ReadOnly Property OKClicked() As Boolean
        Get
            Return blnOKClicked
        End Get
    End Property

    ''' <summary>
    ''' The overloads differ only in signature, so that AddressOf ChangesMade fits the delegate type
    ''' of each event wired in SetControls; every one just sets blnDataChanged.
    ''' </summary>
    Private Sub ChangesMade()

        Try

            blnDataChanged = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ChangesMade(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            blnDataChanged = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ChangesMade(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Try

            blnDataChanged = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ChangesMade(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)

        Try

            blnDataChanged = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Late-bound SelectAll on whatever raised Enter; SetControls wires this only to text-entry
    ''' controls, and any exception is passed to ErrorHandler.
    ''' </summary>
    Private Sub Field_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            sender.SelectAll()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form regains focus, so this static flag limits the setup
        ' below to the first activation.
        Static blnActivated As Boolean

        Try

            If Not blnActivated Then

                blnActivated = True

                strHelpKeyword = hlpHelpProvider.GetHelpKeyword(Me)

                ' Re-adds the audit tab when tabItem does not already hold it.
                If Not tabItem.Contains(tabAudit) Then
                    tabItem.Controls.AddRange(New Control() {tabAudit})
                End If

                ' SetControls inspects only the children of the form's top-level controls, so a
                ' checkbox placed directly on the form is wired here instead.
                AddHandler chkInactive.CheckedChanged, AddressOf ChangesMade

                mnuCheckSpelling.Visible = SpellCheckEnabled

                ' Order matters: SetControls clears the dirty flag, and FormActivated runs
                ' afterward so its new-object flag survives.
                SetControls()

                AlignControls()

                FormActivated()

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged

        Try

            ' Swaps keywords only when a non-empty one was captured; the audit tab gets an empty
            ' keyword and every other tab gets the captured one back.
            If Not hlpHelpProvider Is Nothing AndAlso strHelpKeyword <> String.Empty Then
                If tabItem.SelectedTab Is tabAudit Then
                    hlpHelpProvider.SetHelpKeyword(Me, String.Empty)
                Else
                    hlpHelpProvider.SetHelpKeyword(Me, strHelpKeyword)
                End If
            End If

            ' The inactive box appears only on the first tab and only when enabled.
            chkInactive.Visible = blnShowInActive AndAlso tabItem.SelectedIndex = 0

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub EditForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        AlignControls()

    End Sub

    Private Sub mnuCheckSpelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckSpelling.Click

        CheckSpelling()

    End Sub

    ''' <summary>
    ''' Load runs before Activated, so FillForm fills the fields while no change handlers exist yet;
    ''' the DesignMode check keeps the designer from touching the edited object.
    ''' </summary>
    Private Sub EditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ShowInActiveCheckBox = blnShowInActive

            If Not DesignMode Then
                FillForm()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both buttons share this handler; sender tells them apart, and Cancel reaches SaveAndClose
    ''' with blnOKClicked False, which skips the save.
    ''' </summary>
    Protected Overridable Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click, btnOK.Click

        blnOKClicked = sender Is btnOK
        SaveAndClose()

    End Sub

    Private Sub EditForm_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ClientSizeChanged
        Try

            If Me.WindowState = FormWindowState.Maximized Then
                ' When maximized, repaints the form and all its children.
                Me.Invalidate(True)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once, guarded by its own static flag. An ID of 0 or EMSIDNothing is taken as an unsaved
    ''' object and marked dirty, so OK saves it even when nothing was edited.
    ''' </summary>
    Protected Overridable Sub FormActivated()
        Static blnFormActivated As Boolean

        Try

            If Not blnFormActivated Then

                blnFormActivated = True

                If objCurrentTELLERAObject.ID = 0 OrElse objCurrentTELLERAObject.ID = Common.Constants.EMSIDNothing Then
                    DataChanged = True
                End If

                tabItem.TabStop = True

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Walks each top-level control and hands it to the recursive overload, which wires that
    ''' control's descendants but not the control itself.
    ''' </summary>
    Private Sub SetControls()

        Try

            If Not blnControlsSet Then

                Dim ctl As Control

                For Each ctl In Me.Controls
                    SetControls(ctl)
                Next

                ' Tracking starts clean here; only edits made after this point count as changes.
                blnDataChanged = False
                blnControlsSet = True

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Tests each child against an ordered list of types, and blnControlProcessed lets only the
    ''' first match attach handlers. Panels, tab pages, tab controls, group boxes and split
    ''' containers are recursed into. For example, a TextBox inside a GroupBox on a TabPage is
    ''' reached through two recursions and gets TextChanged and Enter handlers.
    ''' </summary>
    Private Sub SetControls(ByVal ctl As Control)

        Try

            For Each newctrl As Control In ctl.Controls
                Dim blnControlProcessed As Boolean = False

                ' The text swap leaves blnControlProcessed False, so a GroupBox is still recursed
                ' into below.
                If TypeOf newctrl Is System.Windows.Forms.Label OrElse TypeOf newctrl Is System.Windows.Forms.GroupBox Then
                    If newctrl.Text = "VirtualTELLERA" Then
                        newctrl.Text = strVirtualLabelText
                    End If
                End If


                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.RichTextBox Then
                    Dim ctlTrans As TELLERA.Common.Controls.RichTextBox = newctrl
                    AddHandler ctlTrans.TextChanged, AddressOf ChangesMade
                    AddHandler ctlTrans.Enter, AddressOf Field_Enter
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.TextBox Then
                    Dim ctlTrans As System.Windows.Forms.TextBox = newctrl
                    AddHandler ctlTrans.TextChanged, AddressOf ChangesMade
                    AddHandler ctlTrans.Enter, AddressOf Field_Enter
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is Keyoti.RapidSpell.AYTRichTextBox Then
                    Dim ctlTrans As Control = newctrl
                    AddHandler ctlTrans.TextChanged, AddressOf ChangesMade
                    AddHandler ctlTrans.Enter, AddressOf Field_Enter
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.CheckBox Then
                    AddHandler CType(newctrl, System.Windows.Forms.CheckBox).CheckedChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.RadioButton Then
                    AddHandler CType(newctrl, System.Windows.Forms.RadioButton).CheckedChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed Then

                    ' Combo boxes count both a committed list selection and typed text as a
                    ' change.
                    If TypeOf newctrl Is System.Windows.Forms.ComboBox OrElse TypeOf newctrl Is TELLERA.Common.Controls.ComboBox Then
                        Dim ctlTrans As System.Windows.Forms.ComboBox = newctrl
                        AddHandler ctlTrans.SelectionChangeCommitted, AddressOf ChangesMade
                        AddHandler ctlTrans.TextChanged, AddressOf ChangesMade
                        blnControlProcessed = True
                    End If

                End If

                If Not blnControlProcessed Then

                    ' For list views, only a double-click counts as an edit.
                    If TypeOf newctrl Is System.Windows.Forms.ListView OrElse TypeOf newctrl Is TELLERA.Common.Controls.ListView Then
                        Dim ctlTrans As System.Windows.Forms.ListView = newctrl
                        AddHandler ctlTrans.DoubleClick, AddressOf ChangesMade
                        blnControlProcessed = True
                    End If

                End If

                ' Any button click inside a container marks the form dirty; buttons placed
                ' directly on the form are not reached by this walk.
                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.Button Then
                    AddHandler CType(newctrl, System.Windows.Forms.Button).Click, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.CalendarDropDown Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.CalendarDropDown).DateChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.TimeDropDown Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.TimeDropDown).TimeChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.CheckBox Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.CheckBox).CheckedChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.RadioButton Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.RadioButton).CheckedChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                ' Watches column changes on the DataTable behind the grid's DataView; a grid whose
                ' DataSource is Nothing gets no handler but still counts as processed.
                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.DataGrid Then
                    Dim view As System.Data.DataView = CType(newctrl, TELLERA.Common.Controls.DataGrid).DataSource
                    If Not view Is Nothing Then
                        AddHandler view.Table.ColumnChanged, AddressOf ChangesMade
                    End If
                    blnControlProcessed = True
                End If

                ' Starting to edit a cell marks the form dirty; blnControlProcessed stays False
                ' here, so the later type checks still run for this grid.
                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.DataGridView Then
                    AddHandler CType(newctrl, System.Windows.Forms.DataGridView).CellBeginEdit, AddressOf ChangesMade
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is System.Windows.Forms.NumericUpDown Then
                    AddHandler CType(newctrl, System.Windows.Forms.NumericUpDown).ValueChanged, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.RoomPicker Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.RoomPicker).Updated, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.Picker Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.Picker).Updated, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.BaseObjects.Calendar Then
                    AddHandler CType(newctrl, TELLERA.Common.BaseObjects.Calendar).Updated, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.LabelComboBox Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.LabelComboBox).Updated, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                If Not blnControlProcessed AndAlso TypeOf newctrl Is TELLERA.Common.Controls.BuildingComboBox Then
                    AddHandler CType(newctrl, TELLERA.Common.Controls.BuildingComboBox).Updated, AddressOf ChangesMade
                    blnControlProcessed = True
                End If

                ' The container check runs whether or not the control matched above, so nested
                ' controls are always reached.
                If TypeOf newctrl Is System.Windows.Forms.Panel OrElse TypeOf newctrl Is System.Windows.Forms.TabPage OrElse TypeOf newctrl Is System.Windows.Forms.TabControl OrElse TypeOf newctrl Is System.Windows.Forms.GroupBox OrElse TypeOf newctrl Is System.Windows.Forms.SplitContainer Then
                    SetControls(newctrl)
                End If

            Next

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the derived hooks first, then maps Active to the inverted checkbox and shows the audit
    ''' stamps; none of these assignments mark the form dirty because no handlers are attached yet.
    ''' </summary>
    Protected Overridable Sub FillForm()

        SetFieldDataSources()
        SetLabels()

        chkInactive.Checked = Not objCurrentTELLERAObject.Active

        DateAdded = objCurrentTELLERAObject.DateAdded
        AddedBy = objCurrentTELLERAObject.AddedBy
        DateChanged = objCurrentTELLERAObject.DateChanged
        ChangedBy = objCurrentTELLERAObject.ChangedBy

    End Sub

    Protected Overridable Sub SetFieldDataSources()

    End Sub

    Protected Overridable Sub SetLabels()

        'Used To Apply Overidable Settings

    End Sub

    ''' <summary>
    ''' Writes the checkbox back as the inverse of Active; SaveAndClose calls this only when OK was
    ''' pressed and data changed.
    ''' </summary>
    Protected Overridable Sub GetFieldValues()

        objCurrentTELLERAObject.Active = Not chkInactive.Checked

    End Sub

    Protected Overridable Sub SaveAndClose()

        Try

            Cursor = Cursors.WaitCursor

            If blnOKClicked Then
                ' Moving focus to OK lets the previously focused control finish its edit before
                ' the field values are read.
                btnOK.Focus()
            End If

            If blnOKClicked AndAlso DataChanged Then

                GetFieldValues()

                ' A failed save on an object that is not Invalid selects the field named by
                ' SelectedFieldName and leaves the dialog open. A failed save on an Invalid object
                ' falls through and closes. A successful save sets DialogResult to OK before
                ' closing.
                If Not objCurrentTELLERAObject.Save Then
                    If Not objCurrentTELLERAObject.Invalid Then
                        TELLERA.Common.BaseObjects.Functions.SelectField(Me, TELLERAObject.SelectedFieldName)
                        Exit Sub
                    End If
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If

            End If

            ' Reached after Cancel, after OK with no changes, or after a save attempt that did not
            ' exit early.
            Me.Close()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Runs even after the early Exit Sub, so the wait cursor is always cleared.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sizes tabItem from the form size, with offsets that depend on whether the OS major version
    ''' is below 6, and takes 18 more pixels at a DPI setting of 120. The buttons and checkbox are
    ''' then placed 8 pixels below it. For example, a 600x400 form on version 6 or later gives a
    ''' 568x319 tab, or 301 high at 120 DPI. A 75-wide btnCancel then has Left 501, and a 75-wide
    ''' btnOK has Left 418.
    ''' </summary>
    Protected Overridable Sub AlignControls()
        Try

            If Environment.OSVersion.Version.Major < 6 Then
                tabItem.Width = Me.Width - 24
                tabItem.Height = Me.Height - 79
            Else
                tabItem.Width = Me.Width - 32
                tabItem.Height = Me.Height - 81
            End If

            If Not TELLERASettings Is Nothing Then
                If TELLERASettings.DPISettings = 120 Then
                    With tabItem
                        .Height = .Height - 18
                    End With
                End If
            End If

            btnCancel.Left = Me.tabItem.Width + 8 - btnCancel.Width
            btnCancel.Top = Me.tabItem.Top + Me.tabItem.Height + 8

            btnOK.Left = btnCancel.Left - (btnOK.Width + 8)
            btnOK.Top = btnCancel.Top

            chkInactive.Left = Me.tabItem.Left
            chkInactive.Top = btnCancel.Top

            mnuCheckSpelling.Top = btnOK.Top
            mnuCheckSpelling.Left = btnOK.Left - (mnuCheckSpelling.Width + 8)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
