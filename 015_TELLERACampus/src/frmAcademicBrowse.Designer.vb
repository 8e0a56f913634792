<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademicBrowse
    Inherits TELLERA.Reservations.frmBrowse

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcademicBrowse))
        Me.pnlCampus = New System.Windows.Forms.Panel
        Me.chkModifiedCoursesOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboPreferencesExist = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.cboInstructor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.cboSubject = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSubject = New TELLERA.Common.Controls.Label
        Me.cboUnit = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblUnit = New TELLERA.Common.Controls.Label
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.mnuTools = New TELLERA.Common.Controls.MenuItem
        Me.ctxTools = New System.Windows.Forms.ContextMenu
        Me.mnuSetPreferences = New System.Windows.Forms.MenuItem
        Me.mnuClearPreferences = New System.Windows.Forms.MenuItem
        Me.mnuSetFinalExamSettings = New System.Windows.Forms.MenuItem
        Me.mnuCourseSplitter = New System.Windows.Forms.MenuItem
        Me.mnuSharesSpace = New System.Windows.Forms.MenuItem
        Me.mnuUnshareSpace = New System.Windows.Forms.MenuItem
        Me.mnuChangeSharesSpaceParent = New System.Windows.Forms.MenuItem
        Me.mnuCourseSplitter3 = New System.Windows.Forms.MenuItem
        Me.mnuUnpublishCourses = New System.Windows.Forms.MenuItem
        Me.mnuUnsyncCourses = New System.Windows.Forms.MenuItem
        Me.mnuCourseSplitter2 = New System.Windows.Forms.MenuItem
        Me.mnuGetSISID = New System.Windows.Forms.MenuItem
        Me.lblDomainAdvanced = New TELLERA.Common.Controls.Label
        Me.cboDomainAdvanced = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboTermAdvanced = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.mnuNewCourse = New TELLERA.Common.Controls.MenuItem
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.cboScenarioAdvanced = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label15 = New TELLERA.Common.Controls.Label
        Me.Label17 = New TELLERA.Common.Controls.Label
        Me.cboScenario = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblActiveScenarioAdvanced = New TELLERA.Common.Controls.Label
        Me.lblActiveScenario = New TELLERA.Common.Controls.Label
        Me.mnuNewSection = New TELLERA.Common.Controls.MenuItem
        Me.tabFilter.SuspendLayout()
        Me.tabBrowse.SuspendLayout()
        Me.pnlQuickFilter.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlQuickReset.SuspendLayout()
        Me.pnlFilterReset.SuspendLayout()
        Me.pnlResultsMenu.SuspendLayout()
        Me.pnlReservationQuickFilter.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        Me.pnlCampus.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabFilter
        '
        Me.tabFilter.Size = New System.Drawing.Size(753, 372)
        '
        'tabFields
        '
        Me.tabFields.Size = New System.Drawing.Size(409, 281)
        '
        'tabResults
        '
        Me.tabResults.Size = New System.Drawing.Size(753, 393)
        '
        'Label13
        '
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Visible = False
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Visible = False
        '
        'calDateEnd
        '
        Me.calDateEnd.Visible = False
        '
        'calDateStart
        '
        Me.calDateStart.Visible = False
        '
        'Label3
        '
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.Visible = False
        '
        'calDateEndQuick
        '
        Me.calDateEndQuick.Visible = False
        '
        'calDateStartQuick
        '
        Me.calDateStartQuick.Visible = False
        '
        'pnlQuickFilter
        '
        Me.pnlQuickFilter.Controls.Add(Me.lblActiveScenario)
        Me.pnlQuickFilter.Controls.Add(Me.Label17)
        Me.pnlQuickFilter.Controls.Add(Me.cboScenario)
        Me.pnlQuickFilter.Controls.Add(Me.lblDomain)
        Me.pnlQuickFilter.Controls.Add(Me.Label5)
        Me.pnlQuickFilter.Controls.Add(Me.cboDomain)
        Me.pnlQuickFilter.Controls.Add(Me.cboTerm)
        Me.pnlQuickFilter.Controls.Add(Me.pnlCampus)
        Me.pnlQuickFilter.Size = New System.Drawing.Size(753, 372)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label14, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label13, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateStartQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateEndQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkUseSpecificTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlQuickReset, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkIncludeCancelled, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlReservationQuickFilter, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlCampus, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboTerm, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label5, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboScenario, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label17, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.lblActiveScenario, 0)
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.lblActiveScenarioAdvanced)
        Me.pnlFilter.Controls.Add(Me.cboScenarioAdvanced)
        Me.pnlFilter.Controls.Add(Me.Label15)
        Me.pnlFilter.Controls.Add(Me.cboTermAdvanced)
        Me.pnlFilter.Controls.Add(Me.Label10)
        Me.pnlFilter.Controls.Add(Me.cboDomainAdvanced)
        Me.pnlFilter.Controls.Add(Me.lblDomainAdvanced)
        Me.pnlFilter.Size = New System.Drawing.Size(753, 372)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnRemoveAll, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnRemove, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label2, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label3, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.tabFields, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.pnlFilterReset, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.lblDomainAdvanced, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.cboDomainAdvanced, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label10, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.cboTermAdvanced, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label15, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.cboScenarioAdvanced, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.lblActiveScenarioAdvanced, 0)
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        '
        'pnlResultsMenu
        '
        Me.pnlResultsMenu.Controls.Add(Me.mnuTools)
        Me.pnlResultsMenu.Size = New System.Drawing.Size(254, 20)
        Me.pnlResultsMenu.Controls.SetChildIndex(Me.mnuTools, 0)
        Me.pnlResultsMenu.Controls.SetChildIndex(Me.mnuPrint, 0)
        Me.pnlResultsMenu.Controls.SetChildIndex(Me.mnuExport, 0)
        Me.pnlResultsMenu.Controls.SetChildIndex(Me.mnuEmail, 0)
        Me.pnlResultsMenu.Controls.SetChildIndex(Me.mnuOutlook, 0)
        '
        'mnuOptionsDateTime
        '
        Me.mnuOptionsDateTime.Visible = False
        '
        'pnlReservationQuickFilter
        '
        Me.pnlReservationQuickFilter.Size = New System.Drawing.Size(745, 227)
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.mnuNewSection)
        Me.pnlMenu.Controls.Add(Me.Label7)
        Me.pnlMenu.Controls.Add(Me.mnuNewCourse)
        Me.pnlMenu.Controls.SetChildIndex(Me.mnuNewCourse, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.mnuRefresh, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.mcbBrowse, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.pnlResultsMenu, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.lblBrowseFor, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.Label7, 0)
        Me.pnlMenu.Controls.SetChildIndex(Me.mnuNewSection, 0)
        '
        'pnlCampus
        '
        Me.pnlCampus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlCampus.Controls.Add(Me.chkModifiedCoursesOnly)
        Me.pnlCampus.Controls.Add(Me.cboPreferencesExist)
        Me.pnlCampus.Controls.Add(Me.Label8)
        Me.pnlCampus.Controls.Add(Me.cboInstructor)
        Me.pnlCampus.Controls.Add(Me.Label9)
        Me.pnlCampus.Controls.Add(Me.cboSubject)
        Me.pnlCampus.Controls.Add(Me.lblSubject)
        Me.pnlCampus.Controls.Add(Me.cboUnit)
        Me.pnlCampus.Controls.Add(Me.lblUnit)
        Me.pnlCampus.Location = New System.Drawing.Point(8, 84)
        Me.pnlCampus.Name = "pnlCampus"
        Me.pnlCampus.Size = New System.Drawing.Size(372, 278)
        Me.pnlCampus.TabIndex = 3
        '
        'chkModifiedCoursesOnly
        '
        Me.chkModifiedCoursesOnly.AutoEllipsis = True
        Me.chkModifiedCoursesOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkModifiedCoursesOnly.Location = New System.Drawing.Point(0, 111)
        Me.chkModifiedCoursesOnly.Name = "chkModifiedCoursesOnly"
        Me.chkModifiedCoursesOnly.Size = New System.Drawing.Size(177, 24)
        Me.chkModifiedCoursesOnly.TabIndex = 4
        Me.chkModifiedCoursesOnly.Text = "Modified Courses Only:"
        Me.chkModifiedCoursesOnly.UseVisualStyleBackColor = True
        '
        'cboPreferencesExist
        '
        Me.cboPreferencesExist.DisplayMember = "Description"
        Me.cboPreferencesExist.FormattingEnabled = True
        Me.cboPreferencesExist.InitialValueIsNothing = False
        Me.cboPreferencesExist.Location = New System.Drawing.Point(162, 85)
        Me.cboPreferencesExist.Name = "cboPreferencesExist"
        Me.cboPreferencesExist.PreventDropDown = False
        Me.cboPreferencesExist.SelectNothingFlag = False
        Me.cboPreferencesExist.Size = New System.Drawing.Size(198, 21)
        Me.cboPreferencesExist.TabIndex = 3
        Me.cboPreferencesExist.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(0, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Preferences Exist:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboInstructor
        '
        Me.cboInstructor.DisplayMember = "Description"
        Me.cboInstructor.FormattingEnabled = True
        Me.cboInstructor.InitialValueIsNothing = False
        Me.cboInstructor.Location = New System.Drawing.Point(162, 58)
        Me.cboInstructor.Name = "cboInstructor"
        Me.cboInstructor.PreventDropDown = False
        Me.cboInstructor.SelectNothingFlag = False
        Me.cboInstructor.Size = New System.Drawing.Size(198, 21)
        Me.cboInstructor.TabIndex = 2
        Me.cboInstructor.ValueMember = "ID"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(0, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Instructor:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubject
        '
        Me.cboSubject.DisplayMember = "Description"
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.InitialValueIsNothing = False
        Me.cboSubject.Location = New System.Drawing.Point(162, 31)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.PreventDropDown = False
        Me.cboSubject.SelectNothingFlag = False
        Me.cboSubject.Size = New System.Drawing.Size(198, 21)
        Me.cboSubject.TabIndex = 1
        Me.cboSubject.ValueMember = "ID"
        '
        'lblSubject
        '
        Me.lblSubject.AutoEllipsis = True
        Me.lblSubject.HighlightBorder = False
        Me.lblSubject.Location = New System.Drawing.Point(0, 33)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(108, 13)
        Me.lblSubject.TabIndex = 5
        Me.lblSubject.Text = "Subject:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUnit
        '
        Me.cboUnit.DisplayMember = "Description"
        Me.cboUnit.FormattingEnabled = True
        Me.cboUnit.InitialValueIsNothing = False
        Me.cboUnit.Location = New System.Drawing.Point(162, 4)
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.PreventDropDown = False
        Me.cboUnit.SelectNothingFlag = False
        Me.cboUnit.Size = New System.Drawing.Size(198, 21)
        Me.cboUnit.TabIndex = 0
        Me.cboUnit.ValueMember = "ID"
        '
        'lblUnit
        '
        Me.lblUnit.AutoEllipsis = True
        Me.lblUnit.HighlightBorder = False
        Me.lblUnit.Location = New System.Drawing.Point(0, 6)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(108, 13)
        Me.lblUnit.TabIndex = 3
        Me.lblUnit.Text = "Unit:"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(170, 7)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(198, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(8, 8)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(114, 20)
        Me.lblDomain.TabIndex = 8
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(170, 34)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(198, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Term:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTools
        '
        Me.mnuTools.Image = Nothing
        Me.mnuTools.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuTools.Location = New System.Drawing.Point(200, 1)
        Me.mnuTools.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Vertical
        Me.mnuTools.MenuText = "&Tools"
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.ShowMenuOnMouseMove = False
        Me.mnuTools.Size = New System.Drawing.Size(48, 18)
        Me.mnuTools.TabIndex = 92
        Me.mnuTools.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxTools
        '
        Me.ctxTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSetPreferences, Me.mnuClearPreferences, Me.mnuSetFinalExamSettings, Me.mnuCourseSplitter, Me.mnuSharesSpace, Me.mnuUnshareSpace, Me.mnuChangeSharesSpaceParent, Me.mnuCourseSplitter3, Me.mnuUnpublishCourses, Me.mnuUnsyncCourses, Me.mnuCourseSplitter2, Me.mnuGetSISID})
        '
        'mnuSetPreferences
        '
        Me.mnuSetPreferences.Index = 0
        Me.mnuSetPreferences.Text = "Set Course Preferences"
        '
        'mnuClearPreferences
        '
        Me.mnuClearPreferences.Index = 1
        Me.mnuClearPreferences.Text = "Clear Course Preferences"
        '
        'mnuSetFinalExamSettings
        '
        Me.mnuSetFinalExamSettings.Index = 2
        Me.mnuSetFinalExamSettings.Text = "Set Final Exam Settings"
        '
        'mnuCourseSplitter
        '
        Me.mnuCourseSplitter.Index = 3
        Me.mnuCourseSplitter.Text = "-"
        '
        'mnuSharesSpace
        '
        Me.mnuSharesSpace.Index = 4
        Me.mnuSharesSpace.Text = "Shares Space"
        '
        'mnuUnshareSpace
        '
        Me.mnuUnshareSpace.Index = 5
        Me.mnuUnshareSpace.Text = "Does Not Share Space"
        '
        'mnuChangeSharesSpaceParent
        '
        Me.mnuChangeSharesSpaceParent.Index = 6
        Me.mnuChangeSharesSpaceParent.Text = "Change Shares Space Parent"
        '
        'mnuCourseSplitter3
        '
        Me.mnuCourseSplitter3.Index = 7
        Me.mnuCourseSplitter3.Text = "-"
        '
        'mnuUnpublishCourses
        '
        Me.mnuUnpublishCourses.Index = 8
        Me.mnuUnpublishCourses.Text = "Unpublish Selected Courses"
        '
        'mnuUnsyncCourses
        '
        Me.mnuUnsyncCourses.Index = 9
        Me.mnuUnsyncCourses.Text = "Unsync Selected Courses"
        '
        'mnuCourseSplitter2
        '
        Me.mnuCourseSplitter2.Index = 10
        Me.mnuCourseSplitter2.Text = "-"
        '
        'mnuGetSISID
        '
        Me.mnuGetSISID.Index = 11
        Me.mnuGetSISID.Text = "Get SIS ID"
        '
        'lblDomainAdvanced
        '
        Me.lblDomainAdvanced.AutoEllipsis = True
        Me.lblDomainAdvanced.HighlightBorder = False
        Me.lblDomainAdvanced.Location = New System.Drawing.Point(8, 8)
        Me.lblDomainAdvanced.Name = "lblDomainAdvanced"
        Me.lblDomainAdvanced.Size = New System.Drawing.Size(114, 20)
        Me.lblDomainAdvanced.TabIndex = 73
        Me.lblDomainAdvanced.Text = "Domain:"
        Me.lblDomainAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomainAdvanced
        '
        Me.cboDomainAdvanced.DisplayMember = "Description"
        Me.cboDomainAdvanced.FormattingEnabled = True
        Me.cboDomainAdvanced.InitialValueIsNothing = False
        Me.cboDomainAdvanced.Location = New System.Drawing.Point(170, 7)
        Me.cboDomainAdvanced.Name = "cboDomainAdvanced"
        Me.cboDomainAdvanced.PreventDropDown = False
        Me.cboDomainAdvanced.SelectNothingFlag = False
        Me.cboDomainAdvanced.Size = New System.Drawing.Size(198, 21)
        Me.cboDomainAdvanced.TabIndex = 74
        Me.cboDomainAdvanced.ValueMember = "ID"
        '
        'cboTermAdvanced
        '
        Me.cboTermAdvanced.DisplayMember = "Description"
        Me.cboTermAdvanced.FormattingEnabled = True
        Me.cboTermAdvanced.InitialValueIsNothing = False
        Me.cboTermAdvanced.Location = New System.Drawing.Point(170, 34)
        Me.cboTermAdvanced.Name = "cboTermAdvanced"
        Me.cboTermAdvanced.PreventDropDown = False
        Me.cboTermAdvanced.SelectNothingFlag = False
        Me.cboTermAdvanced.Size = New System.Drawing.Size(198, 21)
        Me.cboTermAdvanced.TabIndex = 76
        Me.cboTermAdvanced.ValueMember = "DomainTermID"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(8, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 75
        Me.Label10.Text = "Term:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuNewCourse
        '
        Me.mnuNewCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuNewCourse.Image = Nothing
        Me.mnuNewCourse.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNewCourse.Location = New System.Drawing.Point(588, 2)
        Me.mnuNewCourse.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Vertical
        Me.mnuNewCourse.MenuText = "&New Course"
        Me.mnuNewCourse.Name = "mnuNewCourse"
        Me.mnuNewCourse.ShowMenuOnMouseMove = False
        Me.mnuNewCourse.Size = New System.Drawing.Size(70, 18)
        Me.mnuNewCourse.TabIndex = 93
        Me.mnuNewCourse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(660, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(2, 20)
        Me.Label7.TabIndex = 95
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboScenarioAdvanced
        '
        Me.cboScenarioAdvanced.DisplayMember = "Description"
        Me.cboScenarioAdvanced.FormattingEnabled = True
        Me.cboScenarioAdvanced.InitialValueIsNothing = False
        Me.cboScenarioAdvanced.Location = New System.Drawing.Point(170, 59)
        Me.cboScenarioAdvanced.Name = "cboScenarioAdvanced"
        Me.cboScenarioAdvanced.PreventDropDown = False
        Me.cboScenarioAdvanced.SelectNothingFlag = False
        Me.cboScenarioAdvanced.Size = New System.Drawing.Size(198, 21)
        Me.cboScenarioAdvanced.TabIndex = 78
        Me.cboScenarioAdvanced.ValueMember = "ID"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.AutoSize = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(8, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Scenario:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.AutoSize = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(8, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 77
        Me.Label17.Text = "Scenario:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboScenario
        '
        Me.cboScenario.DisplayMember = "Description"
        Me.cboScenario.FormattingEnabled = True
        Me.cboScenario.InitialValueIsNothing = False
        Me.cboScenario.Location = New System.Drawing.Point(170, 59)
        Me.cboScenario.Name = "cboScenario"
        Me.cboScenario.PreventDropDown = False
        Me.cboScenario.SelectNothingFlag = False
        Me.cboScenario.Size = New System.Drawing.Size(198, 21)
        Me.cboScenario.TabIndex = 2
        Me.cboScenario.ValueMember = "ID"
        '
        'lblActiveScenarioAdvanced
        '
        Me.lblActiveScenarioAdvanced.AutoEllipsis = True
        Me.lblActiveScenarioAdvanced.AutoSize = True
        Me.lblActiveScenarioAdvanced.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActiveScenarioAdvanced.HighlightBorder = False
        Me.lblActiveScenarioAdvanced.Location = New System.Drawing.Point(374, 64)
        Me.lblActiveScenarioAdvanced.Name = "lblActiveScenarioAdvanced"
        Me.lblActiveScenarioAdvanced.Size = New System.Drawing.Size(82, 13)
        Me.lblActiveScenarioAdvanced.TabIndex = 79
        Me.lblActiveScenarioAdvanced.Text = "Active Scenario"
        Me.lblActiveScenarioAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblActiveScenarioAdvanced.Visible = False
        '
        'lblActiveScenario
        '
        Me.lblActiveScenario.AutoEllipsis = True
        Me.lblActiveScenario.AutoSize = True
        Me.lblActiveScenario.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActiveScenario.HighlightBorder = False
        Me.lblActiveScenario.Location = New System.Drawing.Point(374, 64)
        Me.lblActiveScenario.Name = "lblActiveScenario"
        Me.lblActiveScenario.Size = New System.Drawing.Size(82, 13)
        Me.lblActiveScenario.TabIndex = 80
        Me.lblActiveScenario.Text = "Active Scenario"
        Me.lblActiveScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblActiveScenario.Visible = False
        '
        'mnuNewSection
        '
        Me.mnuNewSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuNewSection.Image = Nothing
        Me.mnuNewSection.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNewSection.Location = New System.Drawing.Point(517, 2)
        Me.mnuNewSection.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Vertical
        Me.mnuNewSection.MenuText = "New &Section"
        Me.mnuNewSection.Name = "mnuNewSection"
        Me.mnuNewSection.ShowMenuOnMouseMove = False
        Me.mnuNewSection.Size = New System.Drawing.Size(70, 18)
        Me.mnuNewSection.TabIndex = 96
        Me.mnuNewSection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAcademicBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(769, 454)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmAcademicBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Academic Browser"
        Me.tabFilter.ResumeLayout(False)
        Me.tabBrowse.ResumeLayout(False)
        Me.pnlQuickFilter.ResumeLayout(False)
        Me.pnlQuickFilter.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.pnlQuickReset.ResumeLayout(False)
        Me.pnlFilterReset.ResumeLayout(False)
        Me.pnlResultsMenu.ResumeLayout(False)
        Me.pnlReservationQuickFilter.ResumeLayout(False)
        Me.pnlReservationQuickFilter.PerformLayout()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlCampus.ResumeLayout(False)
        Me.pnlCampus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCampus As System.Windows.Forms.Panel
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboInstructor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSubject As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSubject As TELLERA.Common.Controls.Label
    Friend WithEvents cboUnit As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblUnit As TELLERA.Common.Controls.Label
    Friend WithEvents mnuTools As TELLERA.Common.Controls.MenuItem
    Friend WithEvents ctxTools As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSetPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboPreferencesExist As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomainAdvanced As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomainAdvanced As TELLERA.Common.Controls.Label
    Friend WithEvents cboTermAdvanced As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents chkModifiedCoursesOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents mnuNewCourse As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenarioAdvanced As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenario As TELLERA.Common.Controls.ComboBox
    Friend WithEvents mnuSetFinalExamSettings As System.Windows.Forms.MenuItem
    Friend WithEvents lblActiveScenario As TELLERA.Common.Controls.Label
    Friend WithEvents lblActiveScenarioAdvanced As TELLERA.Common.Controls.Label
    Friend WithEvents mnuSharesSpace As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnshareSpace As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewSection As TELLERA.Common.Controls.MenuItem
    Friend WithEvents mnuCourseSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnpublishCourses As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnsyncCourses As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCourseSplitter2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGetSISID As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeSharesSpaceParent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCourseSplitter3 As System.Windows.Forms.MenuItem
End Class
