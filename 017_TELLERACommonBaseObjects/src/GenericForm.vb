' Windows Forms form that supplies shared behaviour through its public and protected members: a
' covered first paint, saved window and grid-column layout, spell checking, list printing and MDI
' window-menu bookkeeping. On Load it wires focus handlers to every non-label control, collects
' DevExpress grid views and restores window placement. The first VisibleChanged starts
' tmrInvalidate, whose tick removes a blank cover panel with redraw suspended and registers the
' form in the MDI parent's window menu. Closing saves the placement and unregisters the form, and
' FormClosed disposes the spell-check components. Reports reach RunReport through the Report and
' ReportDataSource properties, and PrintList builds such a report from a ListView, DataGridView or
' GridView.
Option Explicit On

#Region "Imports"
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
#End Region

Public Class GenericForm
	Inherits System.Windows.Forms.Form

#Region "Member Variables"
	Private strReport As String
	Private intParentID As Integer
	Private rptReport As DataDynamics.ActiveReports.ActiveReport
	Private dvwReportData As DataView
	''' <summary>
	''' Set once AddToMDIBase has added the form to the parent's window menu, so later ticks or
	''' calls never add it a second time.
	''' </summary>
	Private blnAddedToWindowMenu As Boolean
	Private blnSpellCheckEnabled As Boolean
	Private actlSpellCheckFields As New System.Collections.ArrayList
	''' <summary>
	''' Control waiting for tmrSelectControl to focus it; only the most recent SelectControl call
	''' before a tick is kept.
	''' </summary>
	Private ctlSelectControl As Control
	''' <summary>
	''' Covers the whole client area from construction until the first tmrInvalidate tick, so child
	''' controls are hidden while the form lays out and restores its settings.
	''' </summary>
	Private pnlBlank As New System.Windows.Forms.Panel
	''' <summary>
	''' True until the first VisibleChanged, which clears it and starts tmrInvalidate; the
	''' cover-panel removal therefore runs once per form.
	''' </summary>
	Private blnInvalidate As Boolean = True
	Private WithEvents rpdSpellAsYouType As Keyoti.RapidSpell.RapidSpellAsYouType
	Private WithEvents rpdSpellDialog As Keyoti.RapidSpell.RapidSpellDialog
#End Region

#Region "Constants"
	''' <summary>
	''' Windows message that turns a window's redrawing off (wParam 0) or back on (wParam 1).
	''' </summary>
	Private Const WM_SETREDRAW As Integer = &HB
#End Region

#Region "API Calls Available"
	Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
#End Region

#Region "GridControl Objects"
	''' <summary>
	''' Main views of every GridControl found by GetGridViews during Load; SetGridViewColumns and
	''' SaveGridViewColumns work only on these.
	''' </summary>
	Private gGridViews As List(Of GridView) = New List(Of GridView)
	''' <summary>
	''' Views whose column order or width changed since SetGridViewColumns; a view changed twice is
	''' listed, and saved, twice.
	''' </summary>
	Private gSaveGridViews As List(Of GridView) = New List(Of GridView)
#End Region

#Region "Methods - New"
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		pnlBlank.Dock = DockStyle.Fill
		Me.Controls.Add(pnlBlank)
		' BringToFront puts the panel above the designer-created controls, which
		' InitializeComponent has already added.
		pnlBlank.BringToFront()

		Me.SetStyle(System.Windows.Forms.ControlStyles.DoubleBuffer, True)
		Me.SetStyle(System.Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)

		' Major version 6 or above means Windows Vista or later; the minimum size grows by 8
		' pixels each way there, e.g. 300x200 becomes 308x208.
		If Environment.OSVersion.Version.Major >= 6 Then
			Me.MinimumSize = New Size(Me.MinimumSize.Width + 8, Me.MinimumSize.Height + 8)
		End If

		Dim c As New Keyoti.RapidSpell.ComClientInteropSupport
		c.Key = "YOUR-RAPIDSPELL-LICENSE-KEY"
	End Sub
#End Region

#Region " Properties"
	Public Property ReportName() As String
		Get
			Return strReport
		End Get

		Set(ByVal Value As String)
			strReport = Value
		End Set
	End Property

	Public Property Report() As DataDynamics.ActiveReports.ActiveReport
		Get
			Return rptReport
		End Get

		Set(ByVal Value As DataDynamics.ActiveReports.ActiveReport)
			rptReport = Value
		End Set
	End Property

	Public Property ReportDataSource() As DataView
		Get
			Return dvwReportData
		End Get

		Set(ByVal Value As DataView)
			dvwReportData = Value
		End Set
	End Property

	Public Property TELLERAParentID() As Integer
		Get
			Return intParentID
		End Get

		Set(ByVal Value As Integer)
			intParentID = Value
		End Set
	End Property

	''' <summary>
	''' Becomes true only after an AddSpellCheckControls call that was given controls; CheckSpelling
	''' does nothing while it is false.
	''' </summary>
	Public ReadOnly Property SpellCheckEnabled() As Boolean
		Get
			Return blnSpellCheckEnabled
		End Get
	End Property

	''' <summary>
	''' Stays true from construction until the form first changes visibility.
	''' </summary>
	Public ReadOnly Property StillInvalidating() As Boolean
		Get
			Return blnInvalidate
		End Get
	End Property

#End Region

#Region "Event Handlers"
	Private Sub GenericForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Try
			' Both spell components are created lazily by EnableSpellChecker, so either may still
			' be Nothing if no spell-check controls were added.
			If Not Me.DesignMode Then
				If Not rpdSpellAsYouType Is Nothing Then
					rpdSpellAsYouType.Dispose()
					rpdSpellAsYouType = Nothing
				End If

				If Not rpdSpellDialog Is Nothing Then
					rpdSpellDialog.Dispose()
					rpdSpellDialog = Nothing
				End If

				' Non-modal forms are disposed here; modal forms are left to the code that showed
				' them with ShowDialog.
				If Not (Me Is Nothing) AndAlso Not Me.Modal Then
					MyBase.Dispose()
				End If
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub GenericForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			If Not Me.DesignMode Then
				' Everything in this block needs runtime globals, so it is skipped in the
				' designer.
				Me.hlpHelpProvider.HelpNamespace = Globals.Variables.TELLERASettings.HelpProviderNamespace

				SetComboBoxes()

				' Must run before a derived form calls SetGridViewColumns, because that method
				' works only on the views collected here.
				GetGridViews(Me)
			End If

			If Not Me.DesignMode AndAlso Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable Then
				Cursor.Current = Cursors.WaitCursor
				' With an MDI parent, the number of its forms already in use is passed so the
				' placement can allow for them, and the parent gets a wait cursor that
				' tmrInvalidate_Tick resets.
				If Me.MdiParent Is Nothing Then
					Globals.Variables.TELLERAWindowSettings.GetWindowSettings(Me)
				Else
					Globals.Variables.TELLERAWindowSettings.GetWindowSettings(Me, CType(Me.MdiParent, BaseForm).NumberOfFormsInUse(Me))
					Me.MdiParent.Cursor = Cursors.WaitCursor
				End If
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub GenericForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' Closing runs before FormClosed, so window placement is saved and the form leaves the
		' window menu before the spell components are disposed.
		SaveSettings()
	End Sub

	Private Sub GenericForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
		Try
			If Not Me.DesignMode Then
				' Calls SetComboBoxes on every resize so combo boxes do not show highlighted text;
				' its remove-then-add of handlers keeps repeated calls from attaching them twice.
				SetComboBoxes()
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ctl_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		Try
			If TypeOf sender Is TextBox Then
				' A RichTextBox selects all of its inner AYTTextBox text; for a plain text box,
				' Windows before version 6 gets End then Shift+Home, selecting from the end back
				' to the start.
				If TypeOf sender Is RichTextBox Then
					CType(sender, RichTextBox).AYTTextBox.SelectAll()
				Else
					If CType(sender, TextBox).Text <> String.Empty AndAlso Environment.OSVersion.Version.Major < 6 Then
						Try
							SendKeys.Send("{END}+{Home}")
						Catch ex As Exception
							' If SendKeys.Send throws, the same keys are sent with SendWait
							' instead.
							SendKeys.SendWait("{END}+{Home}")
						End Try
					End If
				End If
			End If
			' Each time any wired control gains focus, the MDI parent's dashboard indicator is
			' refreshed.
			If Not Me.DesignMode AndAlso Not Me.MdiParent Is Nothing Then
				CType(Me.MdiParent, BaseForm).SetDashboardIndicator()
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub ctl_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
		Try
			If TypeOf sender Is TextBox Then
				' Select(0, 0) leaves the caret at the start with no selection, so text is not
				' left highlighted after focus moves away.
				CType(sender, TextBox).Select(0, 0)
			End If
			If TypeOf sender Is RichTextBox Then
				CType(sender, RichTextBox).AYTTextBox.Select(0, 0)
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

#Region "Spellchecker Event Handlers"
	Private Sub rpdSpellDialog_SpellCheckFinished(ByVal sender As Object, ByVal e As Keyoti.RapidSpell.Event.SpellCheckEventArgs) Handles rpdSpellDialog.SpellCheckFinished
		Try
			' Turns as-you-type checking back on after CheckSpelling turned it off for the dialog
			' check.
			rpdSpellAsYouType.CheckAsYouType = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

	Private Sub tmrSelectControl_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSelectControl.Tick
		Try
			' One-shot: the timer is disabled first so the focus attempt runs once per
			' SelectControl call.
			tmrSelectControl.Enabled = False

			If ctlSelectControl IsNot Nothing Then
				' The control is focused only if it is still visible, enabled and attached to a
				' form when the tick arrives; otherwise the request is dropped.
				If ctlSelectControl.Visible AndAlso ctlSelectControl.Enabled AndAlso ctlSelectControl.FindForm IsNot Nothing Then
					Me.ActiveControl = ctlSelectControl
					ctlSelectControl.Focus()
				End If
			End If
			ctlSelectControl = Nothing
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub tmrInvalidate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrInvalidate.Tick
		Try
			If Me Is Nothing Then
				Exit Sub
			End If

			tmrInvalidate.Enabled = False

			If Not Me.MdiParent Is Nothing Then
				Cursor.Current = Cursors.WaitCursor
			End If

			' Redraw is suspended while the cover panel is removed and the window menu is updated,
			' then resumed and the form and all children are invalidated together, so the form
			' appears in one repaint.
			SendMessage(Me.Handle, WM_SETREDRAW, 0, 0)

			' After this pnlBlank is Nothing; nothing later in this class touches it.
			Me.Controls.Remove(pnlBlank)
			pnlBlank.Dispose()
			pnlBlank = Nothing

			If Not Me.DesignMode Then
				AddToMDIBase()
			End If

			SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)

			Me.Invalidate(True)

			If Not Me.MdiParent Is Nothing Then
				Cursor.Current = Cursors.Default
				Me.MdiParent.Cursor = Cursors.Default
			End If
		Catch ex As ComponentModel.Win32Exception
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		Finally
			' The Finally resets the cursors even when the tick fails, undoing the wait cursor set
			' in Load and above.
			Cursor.Current = Cursors.Default
			Me.Cursor = Cursors.Default
		End Try

	End Sub
	Private Sub GenericForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		Try
			If blnInvalidate Then
				blnInvalidate = False
				tmrInvalidate.Enabled = True
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
#End Region

#Region "Methods"
	Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
		Try
			Dim ctl As Control = Me.ActiveControl

			' Enter in an enabled, editable multiline AYTRichTextBox is replaced by IMEAccept, so
			' the base dialog-key handling does not see Enter and does not act on it as it would
			' for the form.
			If (ctl IsNot Nothing) AndAlso (keyData = Keys.Enter AndAlso (TypeOf ctl Is Keyoti.RapidSpell.AYTRichTextBox) AndAlso ctl.Enabled AndAlso CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).Multiline AndAlso Not CType(ctl, Keyoti.RapidSpell.AYTRichTextBox).ReadOnly) Then
				keyData = CType(System.Windows.Forms.Keys.IMEAccept, System.Windows.Forms.Keys)

			End If

			' Home and End, with or without Shift, are reported as handled (True) for any active
			' control other than a TextBox or ComboBox, so they never reach base handling.
			If Not (ctl Is Nothing) AndAlso Not (TypeOf ctl Is TextBox) AndAlso Not (TypeOf ctl Is ComboBox) Then

				Select Case keyData
					Case Keys.Home, Keys.End, Keys.Shift Or Keys.Home, Keys.Shift Or Keys.End
						Return True
				End Select
			End If

			' Enter is also reported as handled when a ComboBox is active.
			If (Not ctl Is Nothing) AndAlso TypeOf ctl Is ComboBox AndAlso (keyData = Keys.Enter) Then
				Return True
			End If
			Return MyBase.ProcessDialogKey(keyData)
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Function

	Private Sub gv_ColumnPositionChanged(ByVal sender As Object, ByVal e As EventArgs)
		' Hooked to both ColumnPositionChanged and ColumnWidthChanged by SetGridViewColumns; it
		' only records the view and SaveGridViewColumns does the saving.
		gSaveGridViews.Add(CType(sender, GridView))
	End Sub

#Region "Methods - spell check"
	Public Sub AddSpellCheckControls(ByVal ctl As RichTextBox)
		Try
			' Passing Nothing turns spell checking off by clearing highlights and the enabled
			' flag.
			If ctl Is Nothing Then
				rpdSpellAsYouType.ClearAllHighlights()
				blnSpellCheckEnabled = False
			Else

				EnableSpellChecker()
				' Each overload replaces the checked-control arrays rather than appending, so only
				' the controls from the latest call are checked, both as you type and in the
				' dialog.
				rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
				rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl.AYTTextBox}

				blnSpellCheckEnabled = True

			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox)
		Try

			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox, ByVal ctl3 As RichTextBox)
		Try
			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl3.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox, ctl3.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox, ByVal ctl3 As RichTextBox, ByVal ctl4 As RichTextBox)
		Try
			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl3.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl4.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox, ctl3.AYTTextBox, ctl4.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox, ByVal ctl3 As RichTextBox, ByVal ctl4 As RichTextBox, ByVal ctl5 As RichTextBox)
		Try
			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl3.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl4.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl5.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox, ctl3.AYTTextBox, ctl4.AYTTextBox, ctl5.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox, ByVal ctl3 As RichTextBox, ByVal ctl4 As RichTextBox, ByVal ctl5 As RichTextBox, ByVal ctl6 As RichTextBox)
		Try
			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl3.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl4.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl5.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl6.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox, ctl3.AYTTextBox, ctl4.AYTTextBox, ctl5.AYTTextBox, ctl6.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub AddSpellCheckControls(ByVal ctl1 As RichTextBox, ByVal ctl2 As RichTextBox, ByVal ctl3 As RichTextBox, ByVal ctl4 As RichTextBox, ByVal ctl5 As RichTextBox, _
	  ByVal ctl6 As RichTextBox, ByVal ctl7 As RichTextBox)
		Try
			EnableSpellChecker()
			rpdSpellAsYouType.TextComponents = New Keyoti.RapidSpell.AYTRichTextBox() {CType(ctl1.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl2.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), _
			  CType(ctl3.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl4.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl5.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), _
			  CType(ctl6.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox), CType(ctl7.AYTTextBox, Keyoti.RapidSpell.AYTRichTextBox)}
			rpdSpellDialog.TextBoxBasesToCheck = New System.Windows.Forms.TextBoxBase() {ctl1.AYTTextBox, ctl2.AYTTextBox, ctl3.AYTTextBox, ctl4.AYTTextBox, ctl5.AYTTextBox, _
			  ctl6.AYTTextBox, ctl7.AYTTextBox}

			blnSpellCheckEnabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub CheckSpelling()
		Try
			If blnSpellCheckEnabled Then
				' As-you-type checking is switched off while the dialog runs;
				' rpdSpellDialog_SpellCheckFinished switches it back on.
				rpdSpellAsYouType.CheckAsYouType = False
				rpdSpellDialog.Check()
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

	Public Sub PrintList(ByVal strReportTitle As String, ByVal lvw As ListView)
		PrintList(strReportTitle, lvw, String.Empty)
	End Sub

	Public Sub PrintList(ByVal strReportTitle As String, ByVal lvw As ListView, ByVal strReportComment As String)
		Try
			' This is raised with TELLERAException as its inner exception, so ErrorHandler reports
			' it. The Finally block resets the cursor.
			If lvw.DataSource Is Nothing OrElse lvw.Items.Count = 0 Then
				Throw New Exception("No data to print.", Globals.Variables.TELLERAException)
			End If

			Cursor.Current = Cursors.WaitCursor

			Dim rptListView As New rptListViewReport
			' The list's sort is captured before the report runs and written back after, so the
			' list ends with the sort it had before printing.
			Dim strSort As String = lvw.DataSource.Sort

			rptListView.ListView = lvw
			rptListView.ReportName = strReportTitle
			rptListView.ReportComment = strReportComment
			' Only Report is set here; RunReport also passes whatever ReportDataSource was last
			' assigned.
			Me.Report = rptListView

			RunReport()

			lvw.DataSource.Sort = strSort

		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try
	End Sub


	Public Sub PrintList(ByVal strReportTitle As String, ByVal dgv As DataGridView)
		PrintList(strReportTitle, dgv, String.Empty)
	End Sub

	Public Sub PrintList(ByVal strReportTitle As String, ByVal dgv As DataGridView, ByVal strReportComment As String)
		Try
			' The same empty check as the ListView version, using the row count of the grid.
			If dgv.DataSource Is Nothing OrElse dgv.Rows.Count = 0 Then
				Throw New Exception("No data to print.", Globals.Variables.TELLERAException)
			End If

			Cursor.Current = Cursors.WaitCursor

			Dim rptListView As New rptListViewReport
			Dim strSort As String = CStr(dgv.DataSource.Sort)

			rptListView.DataGridView = dgv
			rptListView.ReportName = strReportTitle
			rptListView.ReportComment = strReportComment
			Me.Report = rptListView

			RunReport()

			dgv.DataSource.Sort = strSort
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try
	End Sub

	Public Sub PrintList(ByVal strReportTitle As String, ByVal gvData As GridView)
		PrintList(strReportTitle, gvData, String.Empty)
	End Sub

	Public Sub PrintList(ByVal strReportTitle As String, ByVal gvData As GridView, ByVal strReportComment As String)
		Try
			If gvData.DataSource Is Nothing OrElse gvData.RowCount = 0 Then
				Throw New Exception("No data to print.", Globals.Variables.TELLERAException)
			End If

			Cursor.Current = Cursors.WaitCursor

			Dim rptListView As New rptListViewReport
			Dim strSort As String

			' With no sorted grid columns the data source's own sort is kept and restored; with
			' sorted columns the data source sort is cleared before the report and left empty
			' afterwards.
			If gvData.SortedColumns.Count = 0 Then
				strSort = CStr(gvData.DataSource.Sort)
			Else
				strSort = String.Empty
				gvData.DataSource.Sort = strSort
			End If

			rptListView.GridView = gvData
			rptListView.ReportName = strReportTitle
			rptListView.ReportComment = strReportComment
			Me.Report = rptListView

			RunReport()

			gvData.DataSource.Sort = strSort
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try
	End Sub

	Public Sub SaveSettings()
		Try
			' Placement is saved only for sizable forms in the Normal state, so a minimized or
			' maximized size is never stored; the form is then always removed from the MDI window
			' menu outside the designer.
			If (Globals.Variables.TELLERAWindowSettings IsNot Nothing) AndAlso (Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable) AndAlso (Me.WindowState <> Windows.Forms.FormWindowState.Minimized) AndAlso (Me.WindowState <> Windows.Forms.FormWindowState.Maximized) Then
				Globals.Variables.TELLERAWindowSettings.Save(Me)
			End If
			If Not Me.DesignMode Then
				RemoveFromMDIBase()
			End If
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub GetGridViews(ByVal ctl As Control)
		Try
			For Each cntrl As Control In ctl.Controls
				If TypeOf cntrl Is GridControl Then
					gGridViews.Add(CType(CType(cntrl, GridControl).MainView, GridView))
				ElseIf TypeOf cntrl Is Panel OrElse TypeOf cntrl Is TabPage OrElse TypeOf cntrl Is TabControl OrElse TypeOf cntrl Is GroupBox Then
					GetGridViews(cntrl)
				End If
			Next
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)

		End Try

	End Sub

	Public Sub SetComboBoxes()
		Try
			Dim ctl As Control

			For Each ctl In Me.Controls
				If TypeOf ctl Is System.Windows.Forms.ComboBox Then
					' A focused combo box keeps its selection so the user's editing is not
					' disturbed; the others get Select(0, 0) to clear highlighted text.
					If Not ctl.Focused Then
						CType(ctl, System.Windows.Forms.ComboBox).Select(0, 0)
					End If
				ElseIf TypeOf ctl Is Panel OrElse TypeOf ctl Is TabPage OrElse TypeOf ctl Is TabControl OrElse TypeOf ctl Is GroupBox Then
					' Container children are handled by the recursive overload, then the container
					' itself still gets the focus handlers below.
					SetComboBoxes(ctl)
				End If

				If Not Me.DesignMode Then
					If Not TypeOf ctl Is Label Then
						' Removing before adding keeps each handler attached once, however many
						' times Load and SizeChanged call this.
						RemoveHandler ctl.Enter, AddressOf Me.ctl_Enter
						AddHandler ctl.Enter, AddressOf Me.ctl_Enter
						If TypeOf ctl Is TextBox OrElse TypeOf ctl Is RichTextBox Then
							RemoveHandler ctl.Leave, AddressOf Me.ctl_Leave
							AddHandler ctl.Leave, AddressOf Me.ctl_Leave
						End If
					End If
				End If
			Next

		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Recursive form of SetComboBoxes for the children of one container; it has no Try block, so
	''' its exceptions reach the caller's handler.
	''' </summary>
	Public Sub SetComboBoxes(ByVal ctl As Control)
		Dim ctlChild As Control

		For Each ctlChild In ctl.Controls
			If TypeOf ctlChild Is System.Windows.Forms.ComboBox Then
				If Not ctlChild.Focused Then
					CType(ctlChild, System.Windows.Forms.ComboBox).Select(0, 0)
				End If
			End If
			If TypeOf ctlChild Is Panel OrElse TypeOf ctlChild Is TabPage OrElse TypeOf ctlChild Is TabControl OrElse TypeOf ctlChild Is GroupBox Then
				SetComboBoxes(ctlChild)
			End If
			If Not Me.DesignMode Then
				If Not TypeOf ctlChild Is Label Then
					RemoveHandler ctlChild.Enter, AddressOf Me.ctl_Enter
					AddHandler ctlChild.Enter, AddressOf Me.ctl_Enter
					If TypeOf ctlChild Is TextBox OrElse TypeOf ctlChild Is RichTextBox Then
						RemoveHandler ctlChild.Leave, AddressOf Me.ctl_Leave
						AddHandler ctlChild.Leave, AddressOf Me.ctl_Leave
					End If
				End If
			End If
		Next

	End Sub

	Public Sub SelectControl(ByVal ctl As Control)
		Try
			' DoEvents lets pending messages run first, and the actual focusing is deferred to the
			' timer tick.
			Application.DoEvents()
			ctlSelectControl = ctl
			tmrSelectControl.Enabled = True
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Sub RunReport()
		' Report and ReportDataSource must be set before this call.
		Functions.RunReport(Me, rptReport, dvwReportData)
	End Sub

	Private Sub AddToMDIBase()
		Try
			' The form is added only when non-modal, not yet added, and its MDI parent is a
			' BaseForm.
			If Not Me.Modal AndAlso Not blnAddedToWindowMenu Then
				If Not Me.MdiParent Is Nothing AndAlso TypeOf Me.MdiParent Is BaseForm Then
					CType(Me.MdiParent, BaseForm).WindowMenuAddForm(Me)
					blnAddedToWindowMenu = True
				End If
			End If

		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub RemoveFromMDIBase()

		Dim objItem As System.Windows.Forms.Form

		Try

			If Not Me.MdiParent Is Nothing AndAlso TypeOf Me.MdiParent Is BaseForm Then
				CType(Me.MdiParent, BaseForm).WindowMenuRemoveForm(Me)
				' While the parent is processing web requests, closing this form focuses any child
				' named frmWebRequestBrowse and activates any child named frmWebRequestEdit.
				If CType(Me.MdiParent, BaseForm).ProcessingWebRequests Then
					For Each objItem In Me.MdiParent.MdiChildren
						If objItem.Name = "frmWebRequestBrowse" Then
							objItem.Focus()
						Else
							If objItem.Name = "frmWebRequestEdit" Then
								CType(Me.MdiParent, BaseForm).ActivateForm(objItem)
							End If
						End If
					Next
				End If
			End If

		Catch ex As Exception

			Globals.Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub EnableSpellChecker()
		Try
			With Me
				' Each component is created and configured once per form and reused by later
				' AddSpellCheckControls calls; FormClosed disposes both.
				If Me.rpdSpellAsYouType Is Nothing Then
					Me.rpdSpellAsYouType = New Keyoti.RapidSpell.RapidSpellAsYouType
					Me.rpdSpellAsYouType.CheckAsYouType = True
					Me.rpdSpellAsYouType.CheckCompoundWords = False
					Me.rpdSpellAsYouType.ConsiderationRange = 80
					Me.rpdSpellAsYouType.DictFilePath = Nothing
					Me.rpdSpellAsYouType.GUILanguage = Keyoti.RapidSpell.LanguageType.English
					Me.rpdSpellAsYouType.IgnoreCapitalizedWords = False
					Me.rpdSpellAsYouType.IncludeUserDictionaryInSuggestions = False
					Me.rpdSpellAsYouType.LanguageParser = Keyoti.RapidSpell.LanguageType.English
					Me.rpdSpellAsYouType.LookIntoHyphenatedText = True
					Me.rpdSpellAsYouType.SeparateHyphenWords = False
					Me.rpdSpellAsYouType.ShowAddMenuOption = True
					Me.rpdSpellAsYouType.SuggestionsMethod = Keyoti.RapidSpell.SuggestionsMethodType.HashingSuggestions
					Me.rpdSpellAsYouType.SuggestSplitWords = True
					Me.rpdSpellAsYouType.TextComponent = Nothing
					Me.rpdSpellAsYouType.UnderlineColor = System.Drawing.Color.Red
					Me.rpdSpellAsYouType.UnderlineStyle = Keyoti.RapidSpell.UnderlineStyle.Squiggle
					' The user dictionary file is the user's dictionary folder joined with a
					' backslash to TELLERADictionary; the dialog below uses the same file.
					Me.rpdSpellAsYouType.UserDictionaryFile = Globals.Variables.TELLERAUser.TELLERADictionaryPath & "\TELLERADictionary"
					Me.rpdSpellAsYouType.ShowSuggestionsWhenTextIsSelected = True
				End If
				If Me.rpdSpellDialog Is Nothing Then
					Me.rpdSpellDialog = New Keyoti.RapidSpell.RapidSpellDialog
					Me.rpdSpellDialog.CheckCompoundWords = False
					Me.rpdSpellDialog.ConsiderationRange = 80
					Me.rpdSpellDialog.DictFilePath = Nothing
					Me.rpdSpellDialog.GUILanguage = Keyoti.RapidSpell.LanguageType.English
					Me.rpdSpellDialog.IgnoreCapitalizedWords = False
					Me.rpdSpellDialog.IgnoreXML = False
					Me.rpdSpellDialog.IncludeUserDictionaryInSuggestions = True
					Me.rpdSpellDialog.LanguageParser = Keyoti.RapidSpell.LanguageType.English
					Me.rpdSpellDialog.LookIntoHyphenatedText = True
					' The dialog is non-modal, so CheckSpelling returns before checking ends and
					' SpellCheckFinished reports the end.
					Me.rpdSpellDialog.Modal = False
					Me.rpdSpellDialog.ModalOwner = Nothing
					Me.rpdSpellDialog.SeparateHyphenWords = False
					Me.rpdSpellDialog.ShowFinishedBoxAtEnd = True
					Me.rpdSpellDialog.SuggestionsMethod = Keyoti.RapidSpell.SuggestionsMethodType.HashingSuggestions
					Me.rpdSpellDialog.SuggestSplitWords = True
					Me.rpdSpellDialog.TextBoxBaseToCheck = Nothing
					Me.rpdSpellDialog.ThirdPartyTextComponentToCheck = Nothing
					Me.rpdSpellDialog.UserDictionaryFile = Globals.Variables.TELLERAUser.TELLERADictionaryPath & "\TELLERADictionary"
				End If

			End With
		Catch ex As Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Handlers are detached first so no further changes are recorded, then each recorded view is
	''' saved and the list cleared; SetGridViewColumns must run again to record new changes.
	''' </summary>
	Protected Sub SaveGridViewColumns()

		For Each ctl As GridView In gGridViews
			RemoveHandler CType(ctl, GridView).ColumnPositionChanged, AddressOf gv_ColumnPositionChanged
			RemoveHandler CType(ctl, GridView).ColumnWidthChanged, AddressOf gv_ColumnPositionChanged
		Next

		For Each gv As GridView In gSaveGridViews
			TELLERA.Common.Controls.Variables.TELLERAGridSettings.Save(Me, gv, String.Empty, 0, Constants.CategoryType.None)
		Next

		gSaveGridViews.Clear()

	End Sub

	''' <summary>
	''' Restores each collected view's saved layout, then starts recording column moves and width
	''' changes for SaveGridViewColumns; needs GetGridViews to have run during Load.
	''' </summary>
	Protected Sub SetGridViewColumns()

		For Each ctl As GridView In gGridViews
			TELLERA.Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, ctl, String.Empty, -1, -1)
			AddHandler CType(ctl, GridView).ColumnPositionChanged, AddressOf gv_ColumnPositionChanged
			AddHandler CType(ctl, GridView).ColumnWidthChanged, AddressOf gv_ColumnPositionChanged
		Next

	End Sub

#End Region

End Class
