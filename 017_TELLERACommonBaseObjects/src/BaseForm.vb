' Serves as a base MDI parent form that tracks open child forms through items in its own Window
' menu and offers many Overridable hooks whose base bodies are empty. WindowMenuAddForm and
' WindowMenuRemoveForm keep the Window drop-down in step with open forms, and NumberOfFormsInUse,
' GetForm and GetForms read that same drop-down back, matching forms by exact runtime type.
' ActivateForm stores a target form and starts the tmrMDI timer, whose tick sends the first MDI
' child to the back and then focuses the stored form. ReplaceMenuText walks the strip that owns
' the Window menu and rewrites the text of labelled menu items recursively.
Imports TELLERA.Common.Globals.Functions
Public Class BaseForm

    ''' <summary>
    ''' Report kinds passed to PrintGroupReport. Each e-prefixed member is an alias with the same
    ''' underlying value, so GroupReports.eAgeing and GroupReports.AgeingReport are both 3, compare
    ''' equal and select the same case in any Select Case.
    ''' </summary>
    Public Enum GroupReports
        TransactionReport = 0
        Statements = 1
        VoidedTransactionReport = 2
        AgeingReport = 3
        GeneralLedgerDistribution = 4
        ' Names the other parts use for these values.
        eTransactions = TransactionReport
        eStatements = Statements
        eVoided = VoidedTransactionReport
        eAgeing = AgeingReport
        eGeneralLedgerDistribution = GeneralLedgerDistribution

    End Enum

    ''' <summary>
    ''' Report kinds passed to PrintReservationReport; unlike GroupReports it has no alias members.
    ''' </summary>
    Public Enum ReservationReports
        TransactionReport = 0
        SetupWorksheet = 1
    End Enum

#Region "Variables"

    ''' <summary>
    ''' The ampersand marks the access key, so these menus open with Alt+W and Alt+H once placed on
    ''' a menu strip. Derived forms reach them through WindowMenu and HelpMenu, and the Window
    ''' drop-down doubles as the registry of open forms that the lookup methods below scan.
    ''' </summary>
    Private mnuWindow As New ToolStripMenuItem("&Window")
    Private mnuHelp As New ToolStripMenuItem("&Help")
    ''' <summary>
    ''' Form to focus on the next tmrMDI tick, set by ActivateForm or FormToActivate. The tick does
    ''' not clear it, so a later tick focuses the same form again unless it has been replaced.
    ''' </summary>
    Private frmActivate As Form
    ''' <summary>
    ''' Plain flags behind ProcessingWebRequests, Calendar and ResourceCalendar; each starts as
    ''' False.
    ''' </summary>
    Private blnProcessingWebRequests, _Calendar, _ResourceCalendar As Boolean

#End Region

#Region "Menu Properties"

    Protected ReadOnly Property WindowMenu() As ToolStripMenuItem
        Get
            Return mnuWindow
        End Get
    End Property

    Protected ReadOnly Property HelpMenu() As ToolStripMenuItem
        Get
            Return mnuHelp
        End Get
    End Property

    ''' <summary>
    ''' Returns the live DropDownItems collection, so adding or removing through it changes the
    ''' Window menu and what GetForms and the other lookups see.
    ''' </summary>
    Protected ReadOnly Property WindowMenuItems() As ToolStripItemCollection
        Get
            If (mnuWindow Is Nothing) Then Return Nothing
            Return mnuWindow.DropDownItems
        End Get
    End Property

    ''' <summary>
    ''' Sets the same field ActivateForm sets but does not start the timer, so the form is focused
    ''' only when some later tick runs.
    ''' </summary>
    Public WriteOnly Property FormToActivate() As Form
        Set(ByVal Value As Form)
            frmActivate = Value
        End Set
    End Property

    Public Property ProcessingWebRequests() As Boolean
        Get
            Return blnProcessingWebRequests
        End Get
        Set(ByVal value As Boolean)
            blnProcessingWebRequests = value
        End Set
    End Property

    Public Property Calendar() As Boolean
        Get
            Return _Calendar
        End Get
        Set(ByVal Value As Boolean)
            _Calendar = Value
        End Set
    End Property

    Public Property ResourceCalendar() As Boolean
        Get
            Return _ResourceCalendar
        End Get
        Set(value As Boolean)
            _ResourceCalendar = value
        End Set
    End Property


#End Region

#Region "Subs/Functions"


    ''' <summary>
    ''' Sends MdiChildren(0) to the back and then focuses frmActivate; with no MDI children open
    ''' nothing is focused, even if a target form is stored. Any exception goes to ErrorHandler
    ''' instead of escaping the timer event.
    ''' </summary>
    Private Sub tmrMDI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMDI.Tick
        Try
            ' Switching the timer off before anything else makes each ActivateForm call produce
            ' one tick, and a failure further down still leaves the timer off, so ErrorHandler is
            ' not called again on every interval.
            tmrMDI.Enabled = False
            If Me.MdiChildren.Length <> 0 AndAlso Me.MdiChildren(0) IsNot Nothing Then
                Me.MdiChildren(0).SendToBack()
                If frmActivate IsNot Nothing Then
                    frmActivate.Focus()
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub


    ''' <summary>
    ''' Registers frm by wrapping it in a new WindowMenuItem appended at the end of the Window
    ''' drop-down. No duplicate check is made, so adding the same form twice gives two items and
    ''' NumberOfFormsInUse counts both.
    ''' </summary>
    Public Sub WindowMenuAddForm(ByRef frm As Form)
        Try

            Dim objItem As New WindowMenuItem

            objItem.SetForm(frm)

            mnuWindow.DropDownItems.Add(objItem)

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Removes the first Window menu item whose Form is the very same instance as frm, tested with
    ''' Is rather than by type. A form that is not listed leaves the menu unchanged; if the same
    ''' form was added twice, one item remains.
    ''' </summary>
    Public Sub WindowMenuRemoveForm(ByRef frm As Form)

        Try

            Dim objWindowMenuItem As ToolStripItem, objRemove As WindowMenuItem = Nothing

            ' The match is only remembered inside the loop and removed after it, because removing
            ' from DropDownItems while For Each is enumerating it would throw.
            For Each objWindowMenuItem In mnuWindow.DropDownItems
                If TypeOf objWindowMenuItem Is WindowMenuItem Then

                    If DirectCast(objWindowMenuItem, WindowMenuItem).Form IsNot Nothing Then
                        If DirectCast(objWindowMenuItem, WindowMenuItem).Form Is frm Then
                            objRemove = objWindowMenuItem
                            Exit For
                        End If
                    End If
                End If
            Next

            If objRemove IsNot Nothing Then
                mnuWindow.DropDownItems.Remove(objRemove)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Counts Window menu items whose form has exactly frm's runtime type; a subclass of that type
    ''' does not count. For example, items for two instances of one form class and one of another
    ''' give 2 when any instance of the first class is passed, whether or not frm itself is listed.
    ''' On an exception the error goes to ErrorHandler and the function ends without a Return, so
    ''' the caller receives 0.
    ''' </summary>
    Public Function NumberOfFormsInUse(ByVal frm As Form) As Integer

        Try

            Dim intNum As Integer

            For Each objWindowMenuItem As ToolStripItem In mnuWindow.DropDownItems
                If TypeOf objWindowMenuItem Is WindowMenuItem Then

                    If DirectCast(objWindowMenuItem, WindowMenuItem).Form IsNot Nothing Then
                        If DirectCast(objWindowMenuItem, WindowMenuItem).Form.GetType Is frm.GetType Then
                            intNum += 1
                        End If
                    End If
                End If
            Next

            Return intNum

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Function

    ''' <summary>
    ''' Returns the first listed form of the same runtime type as frm, which may be a different
    ''' instance; frm serves only as a type sample. Returns Nothing when no item matches or when an
    ''' error has been handled.
    ''' </summary>
    Public Function GetForm(ByVal frm As Form) As Form
        Try

            For Each objWindowMenuItem As ToolStripItem In mnuWindow.DropDownItems
                If TypeOf objWindowMenuItem Is WindowMenuItem Then

                    If DirectCast(objWindowMenuItem, WindowMenuItem).Form IsNot Nothing Then
                        If DirectCast(objWindowMenuItem, WindowMenuItem).Form.GetType Is frm.GetType Then
                            Return DirectCast(objWindowMenuItem, WindowMenuItem).Form
                        End If
                    End If
                End If
            Next

            Return Nothing

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Passing Nothing selects the unfiltered branch of the overload below, so every registered
    ''' form is returned.
    ''' </summary>
    Public Function GetForms() As ArrayList

        Return GetForms(Nothing)

    End Function

    ''' <summary>
    ''' Builds a new ArrayList on each call, in Window menu order. With frm set, only forms of
    ''' exactly frm's runtime type are collected; with frm Nothing, every WindowMenuItem's Form is
    ''' added as it stands. Returns Nothing, not an empty list, when an error has been handled.
    ''' </summary>
    Public Function GetForms(ByVal frm As Form) As ArrayList


        Try

            Dim arrList As New ArrayList

            For Each objWindowMenuItem As ToolStripItem In mnuWindow.DropDownItems
                If TypeOf objWindowMenuItem Is WindowMenuItem Then
                    If frm IsNot Nothing Then
                        If TypeOf objWindowMenuItem Is WindowMenuItem Then
                            If DirectCast(objWindowMenuItem, WindowMenuItem).Form IsNot Nothing Then
                                If DirectCast(objWindowMenuItem, WindowMenuItem).Form.GetType Is frm.GetType Then
                                    arrList.Add(DirectCast(objWindowMenuItem, WindowMenuItem).Form)
                                End If
                            End If
                        End If
                    Else

                        arrList.Add(DirectCast(objWindowMenuItem, WindowMenuItem).Form)
                    End If
                End If
            Next

            Return arrList

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Starts from the strip that owns the Window menu, so the Window menu must already sit on a
    ''' menu strip; otherwise Owner is Nothing and the error goes to ErrorHandler. Top-level items
    ''' are not rewritten themselves; each one's drop-down is handed to the private overload.
    ''' </summary>
    Public Sub ReplaceMenuText(ByVal intLabelTextType As Constants.LabelTextType, ByVal strSearchText As String, ByVal strReplacementText As String)

        Try

            Dim objItem As ToolStripItem

            For Each objItem In mnuWindow.Owner.Items
                If TypeOf objItem Is ToolStripMenuItem Then

                    ReplaceMenuText(DirectCast(objItem, ToolStripMenuItem), intLabelTextType, strSearchText, strReplacementText)

                End If
            Next

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' A matching TELLERAMenuItem has its text replaced, and its own drop-down items are not
    ''' searched. Other menu items are searched recursively. Replace compares case-sensitively by
    ''' default.
    ''' </summary>
    Private Sub ReplaceMenuText(ByVal mnuParent As ToolStripMenuItem, ByVal intLabelTextType As Constants.LabelTextType, ByVal strSearchText As String, ByVal strReplacementText As String)


        Try

            Dim objItem As ToolStripItem

            For Each objItem In mnuParent.DropDownItems

                ' Example: with search text "Group" and replacement "Team", a TELLERAMenuItem of
                ' the requested LabelTextType reading "New Group" becomes "New Team", and every
                ' occurrence in the text is replaced. A TELLERAMenuItem of another LabelTextType
                ' falls to the ElseIf test and, if it is a ToolStripMenuItem, is searched like any
                ' other.
                If TypeOf objItem Is Controls.TELLERAMenuItem AndAlso DirectCast(objItem, Controls.TELLERAMenuItem).LabelTextType = intLabelTextType Then
                    objItem.Text = Replace(objItem.Text, strSearchText, strReplacementText)

                ElseIf TypeOf objItem Is ToolStripMenuItem Then

                    ReplaceMenuText(DirectCast(objItem, ToolStripMenuItem), intLabelTextType, strSearchText, strReplacementText)

                End If
            Next

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' These Overridable hooks have empty bodies in the base form, so calling one on a form that
    ''' does not override it does nothing; a derived form supplies the behaviour, and callers
    ''' holding a BaseForm reference reach it through virtual dispatch.
    ''' </summary>
    Public Overridable Sub NewBook()


    End Sub

    Public Overridable Sub NewAcademicBook()


    End Sub

    Public Overridable Sub NewAcademicBrowse()


    End Sub

    Public Overridable Sub NewCourseNavigator(ByVal intCourseID As Integer)


    End Sub
    Public Overridable Sub NewNavigator(ByVal intReservationID As Integer)

    End Sub

    Public Overridable Sub NewNavigator(ByVal intReservationID As Integer, ByVal intBookingID As Integer)

    End Sub

    Public Overridable Sub NewNavigator(ByVal intReservationID As Integer, ByVal intBookingID As Integer, ByVal intServiceOrderID As Integer)

    End Sub

    Public Overridable Sub NewGroupBrowse()

    End Sub

    Public Overridable Sub NewGroupBrowse(ByVal intGroupID As Integer)

    End Sub

    Public Overridable Sub NewReservationBrowse()

    End Sub

    Public Overridable Sub NewReservationBrowse(ByVal intBrowseType As Integer)

    End Sub

    Public Overridable Sub NewReservationOpen()

    End Sub

    Public Overridable Sub NewWizard()

    End Sub
    Public Overridable Sub NewWizard(ByVal intID As Integer, ByVal strEventName As String, ByVal intStatusID As Integer, ByVal intBookingCount As Integer)

    End Sub
    Public Overridable Sub NewWizard(ByVal lbl As TELLERA.Common.Controls.BookEventLabel)

    End Sub

    Public Overridable Sub NewWizard(ByVal intGroupID As Integer, ByVal intContactID As Integer)

    End Sub

    Public Overridable Sub OpenRecovery(ByVal blnPromptForPassword As Boolean)

    End Sub

    Public Overridable Sub SetDashboardIndicator()

    End Sub

    Public Overridable Sub SetDashboardIndicator(ByVal blnActivate As Boolean)

    End Sub

    Public Overridable Sub OpenEmail()

    End Sub

    Public Overridable Sub OpenEmail(ByVal strTo As String)

    End Sub

    Public Overridable Sub ResetCategories()

    End Sub

    Public Overridable Sub ResetQueries()

    End Sub

    Public Overridable Sub EmailReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport)

    End Sub

    Public Overridable Sub EmailReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, objReportSetup As ReportSetup)

    End Sub

    ''' <summary>
    ''' Because GroupReports aliases share values, an override cannot tell whether a caller passed
    ''' eTransactions or TransactionReport.
    ''' </summary>
    Public Overridable Sub PrintGroupReport(ByVal intType As GroupReports, ByVal intGroupID As Integer, ByVal strGroup As String)

    End Sub

    Public Overridable Sub PrintReservationReport(ByVal intType As ReservationReports, ByVal intReservationID As Integer)

    End Sub

    ''' <summary>
    ''' The form is stored before the timer is enabled because the tick reads frmActivate. Focusing
    ''' happens on a later tick, after the current event handling returns, rather than inside this
    ''' call.
    ''' </summary>
    Public Sub ActivateForm(ByVal frm As Form)

        frmActivate = frm
        tmrMDI.Enabled = True

    End Sub


    Public Overridable Sub NewInvoice(ByVal intReservationID As Integer)


    End Sub

    ''' <summary>
    ''' With an empty body the base version returns False, the Boolean default; VoidInvoices,
    ''' EditPayment, VoidPayment, GetGroup and RecoveryAllowed behave the same way.
    ''' </summary>
    Public Overridable Function NewPayment(ByVal intReservationID As Integer, ByVal strInvoiceNumber As String, ByVal intDepartmentID As Integer) As Boolean


    End Function

    Public Overridable Sub ReprintInvoices(ByVal gdstDataSets As List(Of DataSet), _
                                           ByVal gintDepartments As List(Of Integer), _
                                           ByVal blnRepeatHeader As Boolean, _
                                           ByVal blnShowTransactions As Boolean, _
                                           ByVal intFormat As Constants.InvoiceReprintFormat)

    End Sub

    Public Overridable Sub ReprintInvoices(ByVal gdstDataSets As List(Of DataSet), _
                                           ByVal gintDepartments As List(Of Integer), _
                                           ByVal blnRepeatHeader As Boolean, _
                                           ByVal blnShowTransactions As Boolean, _
                                           ByVal intFormat As Constants.InvoiceReprintFormat, _
                                           ByVal strEmailAddress As String, _
                                           ByVal intReservationID As Integer)

    End Sub

    Public Overridable Sub ReprintInvoices(ByVal dst As DataSet, _
                                           ByVal intDepartmentID As Integer, _
                                           ByVal blnRepeatHeader As Boolean, _
                                           ByVal blnShowTransactions As Boolean, _
                                           ByVal intFormat As Constants.InvoiceReprintFormat, _
                                           ByVal strEmailAddress As String, _
                                           ByVal intReservationID As Integer)

    End Sub

    Public Overridable Function VoidInvoices(ByVal dstInvoices As DataSet, ByVal intDepartmentID As Integer) As Boolean

    End Function

    Public Overridable Function EditPayment(ByVal intTransactionID As Integer) As Boolean


    End Function

    Public Overridable Function VoidPayment(ByVal intTransactionID As Integer, ByVal strVoidReason As String) As Boolean


    End Function

    Public Overridable Sub SetCampusTitle()

    End Sub

    Public Overridable Sub SetGroupsButtonText()


    End Sub

    ''' <summary>
    ''' ByRef parameters let an override hand back the chosen group's ID and name; the base version
    ''' leaves both unchanged and returns False.
    ''' </summary>
    Public Overridable Function GetGroup(ByRef intGroupID As Integer, ByRef strGroupName As String) As Boolean

    End Function

    Public Overridable Function GetGroup(ByRef intGroupID As Integer, ByRef strGroupName As String, blnAllowBadGroupSelection As Boolean) As Boolean

    End Function

    Public Overridable Sub SetConfirmation(ByVal intParentID As Integer, ByVal intParentType As Constants.ParentType, ByVal strParentDescription As String)


    End Sub

    Public Overridable Sub UpdatePAM(ByVal dgvBookings As Controls.DataGridView, ByVal dvwResults As DataView)


    End Sub

    Public Overridable Sub EmailBookings(ByVal gintBookingIDs As List(Of Integer))


    End Sub

    Public Overridable Sub OpenTELLERABadge(ByVal intServiceOrderDetailID As Integer)

    End Sub

    Public Overridable Sub AnalyzeData(ByVal dvw As DataView, ByVal objReportSetup As ReportSetup)

    End Sub

    Public Overridable Sub AnalyzeData(ByVal dvw As DataView, ByVal objAnalysisSettings As DXGridSettings)

    End Sub

    ''' <summary>
    ''' The base version returns Nothing, so callers must handle having no DataView.
    ''' </summary>
    Public Overridable Function GetCourseDatesPreferences(ByVal intCourseDatesID As Integer) As DataView

        Return Nothing

    End Function

    ''' <summary>
    ''' Return Nothing in a Boolean function converts to False.
    ''' </summary>
    Public Overridable Function EditCourseDates(ByVal intCourseDatesID As Integer) As Boolean

        Return Nothing

    End Function

    Public Overridable Sub AddNewGroup(ByVal strGroupName As String, ByVal strEmailAddress As String, ByVal strPhone As String, ByVal strFax As String, ByVal strExternalReference As String)


    End Sub

    Public Overridable Sub AddNewContact(ByVal strGroupName As String, ByVal strEmailAddress As String, ByVal strPhone As String, ByVal strFax As String, ByVal strExternalReference As String)


    End Sub

    Public Overridable Function RecoveryAllowed(ByVal blnPromptForPassword As Boolean) As Boolean


    End Function

    Public Overridable Sub AutomateReport(reportSetupID As Integer)

    End Sub

#End Region

End Class
