' Lets the user choose which of one scenario's units to optimize, then hands that choice to a
' modal progress dialog and, when the run succeeds, opens the scenario resolver. The constructor
' only stores the scenario context. The Load event then gives the caller's units view to the
' picker and clears the selection when the scenario is flagged invalidated. Optimize reads the
' picker, works out a rewrite flag from the same view and shows the progress dialog. It then
' branches on that dialog's Errors and CourseSyncSuccessful results. The form closes after any run
' that reaches the progress dialog.
Imports TELLERA.Common.Globals

Public Class frmOptimize
    Dim intScenarioID As Integer
    Dim intDomainID As Integer
    Dim intDomainTermID As Integer
    Dim strSISTermID As String
    Dim strScenario As String
    ''' <summary>
    ''' Units view from the caller; FillForm assigns it to the picker's Items, which Optimize later
    ''' filters and passes on.
    ''' </summary>
    Dim dvwScenarioUnits As DataView
    ''' <summary>
    ''' When True, FillForm clears the picker on load without the usual confirmation prompt.
    ''' </summary>
    Dim blnScenarioInvalidated As Boolean
    ''' <summary>
    ''' Never read by this form itself; Optimize copies it onto the progress dialog.
    ''' </summary>
    Private _DoNotSync As Boolean

#Region " Properties "

    Public Property DoNotSync() As Boolean
        Get
            Return _DoNotSync
        End Get
        Set(ByVal Value As Boolean)
            _DoNotSync = Value
        End Set
    End Property

#End Region

#Region " Single Scenario - Form Level "

    Private Sub frmOptimize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.ResetScenario()

    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click

        Me.Optimize()

    End Sub

#End Region

#Region " Single Scenario - Functions and Subs "

    ''' <summary>
    ''' Nothing is loaded here; the picker is filled only when Load runs FillForm. The description
    ''' is appended to the caption, so caption X and description Y give "X - Y".
    ''' </summary>
    Public Sub New(ByVal intScenario As Integer, ByVal strScenarioDescription As String, ByVal intDomain As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal dvwUnits As DataView, ByVal blnInvalidated As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.intScenarioID = intScenario
        Me.strScenario = strScenarioDescription
        Me.intDomainID = intDomain
        Me.intDomainTermID = intDomainTerm
        Me.strSISTermID = strSISTerm
        Me.dvwScenarioUnits = dvwUnits
        Me.blnScenarioInvalidated = blnInvalidated

        Me.Text = Me.Text & " - " & Me.strScenario

    End Sub

    Private Sub FillForm()

        Try
            Me.lblSelectUnits.Text = "Select " & Variables.TELLERASettings.AcademicUnitTitlePlural
            Me.pikUnits.Items = Me.dvwScenarioUnits

            ' Runs after the picker is filled, so ResetScenario can check and clear preselected
            ' items.
            If Me.blnScenarioInvalidated Then
                Me.ResetScenario()
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Optimize()

        Try

            'See if some units have been selected to optimize.
            If Me.pikUnits.SelectedItems.Count = 0 Then
                ' The catch below sends this to ErrorHandler, so an empty selection leaves the
                ' form open and unchanged.
                Throw New Exception(Variables.TELLERASettings.AcademicUnitTitlePlural & " are required.", Variables.TELLERAException)
            End If

            ' Answering No exits before anything runs and keeps the form open.
            If MessageBox.Show("Optimizing will set this Term to Read Only for all " & Variables.TELLERASettings.AcademicUnitTitlePlural & ".  This process may take several minutes.  Is it OK to continue?", "Optimize", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            'Cursor to hourglass
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor

            'Is this actually a rewrite run.  That is, all units have an original value of optimized
            'So, set the rewrite flag
            Dim blnRewrite As Boolean

            With Me.pikUnits.Items

                ' Keeps rows whose OriginalValue is 2 but whose Selected is not 2. For example,
                ' three rows where one has OriginalValue 2 and Selected 0 give Count 1, so
                ' blnRewrite is True.
                .RowFilter = "Selected <> 2 AND OriginalValue = 2"
                blnRewrite = .Count > 0

            End With

            'Create a progress dialog and start the scenario sync process
            Dim frm As frmOptimizeProgress = New frmOptimizeProgress(Me.intScenarioID, Me.intDomainTermID, Me.strSISTermID, False, Me.pikUnits.Items, blnRewrite)
            frm.DoNotSync = Me.DoNotSync

            Dim strResults As String = String.Empty

            ' The call is modal, so the flags and Results read below are final once the progress
            ' dialog closes.
            frm.ShowDialog(Me.MdiParent)

            'Don't show Scenario Resolver or results if errors encountered
            If Not frm.Errors Then

                If frm.CourseSyncSuccessful Then

                    'Don't create resolver for a Sync Only
                    Dim resolver As frmScenarioResolve = New frmScenarioResolve(Me.intDomainID, Me.intScenarioID, Me.strScenario)
                    resolver.MdiParent = Me.MdiParent
                    resolver.Show()

                    ' Results must be read before the dialog is disposed on the next lines.
                    strResults = frm.Results

                    frm.Dispose()
                    frm = Nothing

                    MessageBox.Show("Optimization Complete." & vbCrLf & vbCrLf & strResults, "Optimization Results", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else

                    ' The "another user" message is shown only when the failure was not a
                    ' record-state abort; otherwise nothing is shown.
                    If Not frm.CoursesWithRecordStateAbort Then
                        MessageBox.Show("Another User is in the process of synching Courses for this Term. Try again after a few minutes.", "Optimize", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    frm.Dispose()
                    frm = Nothing

                End If

            Else

                frm.Dispose()
                frm = Nothing

            End If

            ' Reached on success, on failure and on errors alike, but not when an exception is
            ' caught below.
            Me.Close()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ResetScenario()

        Try

            ' A normal reset asks first and makes No the default button. An invalidated scenario
            ' is always cleared, and the notice appears only if preselected items existed.
            If Not Me.blnScenarioInvalidated Then
                If MessageBox.Show("All saved " & Variables.TELLERASettings.RoomTitleSingular & " assignments for this Scenario will be removed. Is it OK to continue?", "Reset Scenario", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If
            Else
                If Me.pikUnits.PreselectedItemsExist Then
                    MessageBox.Show("Scenario has been invalidated and will be reset.", "Invalidated Scenario", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' Both the current picks and the preselected picks are removed, so a reset leaves
            ' nothing selected.
            Me.pikUnits.MoveItems(Common.Constants.ListAction.RemoveAll)
            Me.pikUnits.MovePreSelectedItems(Common.Constants.ListAction.RemoveAll)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
