' A generic list window that shows rows from an overridable data source in a grid, with a button
' column for new, edit, delete, print and close. Derived forms supply the rows through GetListData
' and GetReportData, set things up in SetObjects and SetLabels, and give the TELLERAObject that
' loads or deletes the record keyed by the selected row. Load runs SetObjects, SetLabels and then
' FillList. Every refill updates the row count in the first header and the button states. Layout
' is recalculated on first activation and on each resize.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports System.Windows.Forms
Imports TELLERA.Common.DataAccess

Public Class BrowseForm
    Inherits TELLERA.Common.BaseObjects.GenericForm
    ''' <summary>
    ''' Business object that EditItem loads, DeleteItems deletes and OpenItem reads the ID of, keyed
    ''' by a cell of the selected row; it must be set before any of these run.
    ''' </summary>
    Private objTELLERAObject As TELLERAObject
    ''' <summary>
    ''' Read once in Load, so it has to be set before the form is shown to take effect.
    ''' </summary>
    Private blnHideViewOptions As Boolean
    ''' <summary>
    ''' Used as the window title and as the first column header, with the row count appended.
    ''' </summary>
    Private strListType As String


#Region " Properties "

    ''' <summary>
    ''' The alias members reuse the underlying values of the six base members, so a Project set to
    ''' an alias compares equal to its base member; for example Scheduling is Campus and takes the
    ''' Campus branch in Print.
    ''' </summary>
    Public Enum BrowseProject
        Configuration
        Reservations
        Reports
        Billing
        SystemAdministration
        Campus
        ' Names the modules' browse forms use: each means the project of the module the form is in.
        [Config] = Configuration
        [Administration] = Configuration
        [ApplicationSetup] = Configuration
        [Category] = Configuration
        [Content] = Configuration
        [DefaultProject] = Configuration
        [Encounters] = Configuration
        [KioskProfile] = Configuration
        [NoProject] = Configuration
        [None] = Configuration
        [Project] = Configuration
        [ReportProject] = Configuration
        [Sessions] = Configuration
        [StandardSort] = Configuration
        [System] = Configuration
        [TELLERA] = Configuration
        [Web] = Configuration
        [WebMenu] = Configuration
        [AcademicTemplate] = SystemAdministration
        [Administrator] = SystemAdministration
        [Administrator_Setup] = SystemAdministration
        [ReservationImportSessions] = SystemAdministration
        [SysAdmin] = SystemAdministration
        [CAM] = Campus
        [CampusCourseTypes] = Campus
        [FinalExamScheduleTemplate] = Campus
        [Scheduling] = Campus
        [Subjects] = Campus
        [TELLERACampus] = Campus
        [DataExtraction] = Reservations
        [Requests] = Reservations
    End Enum

    Public Property HideViewOptions() As Boolean
        Get
            Return blnHideViewOptions
        End Get
        Set(ByVal Value As Boolean)
            blnHideViewOptions = Value
        End Set
    End Property

    Public Property TELLERAObject() As TELLERAObject
        Get
            Return objTELLERAObject
        End Get
        Set(ByVal Value As TELLERAObject)
            objTELLERAObject = Value
        End Set
    End Property

    Private intProject As BrowseProject
    Public Property Project() As BrowseProject
        Get
            Return intProject
        End Get
        Set(ByVal Value As BrowseProject)
            intProject = Value
        End Set
    End Property

    Public WriteOnly Property ListType() As String
        Set(ByVal Value As String)
            strListType = Value
        End Set
    End Property

#End Region

#Region " Events "

    Protected Overridable Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvBrowse.DoubleClick
        EditItem()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewItem()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteItems()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' Wired in Load rather than by Handles, so check changes made in SetObjects or SetLabels do
    ''' not refill the list early.
    ''' </summary>
    Private Sub chkActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Keeps at least one of the two boxes checked. Unchecking the last one re-checks the
            ' other box, and that raises this handler again for the other box.
            If Not chkActive.Checked And Not chkInactive.Checked Then
                If sender Is chkActive Then
                    chkInactive.Checked = True
                Else
                    chkActive.Checked = True
                End If
            End If
            FillList()
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private blnActivated As Boolean
    Private Sub BrowseForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' The flag limits this to the first activation, so later focus changes do not clear
            ' the user's selection.
            If Not blnActivated Then
                blnActivated = True
                AlignControls()
                ' With no row selected, Edit and Delete go through ItemSelected's prompt until the
                ' user picks a row.
                dgvBrowse.ClearSelection()
            End If
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub BrowseForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AlignControls()
    End Sub

    Private Sub BrowseForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' When no settings are present, the form is left unfilled and keeps its design-time
            ' title.
            If Not TELLERASettings Is Nothing Then
                SetObjects()
                SetLabels()

                ' Hiding the view options also leaves the check box handlers unattached, so the
                ' boxes never refill the list.
                gbShow.Visible = Not blnHideViewOptions
                If Not blnHideViewOptions Then
                    AddHandler chkActive.CheckedChanged, AddressOf chkActive_CheckedChanged
                    AddHandler chkInactive.CheckedChanged, AddressOf chkActive_CheckedChanged
                End If
                FillList()
                Me.Text = strListType
            End If
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub dgvBrowse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowse.KeyUp
        Try
            ' The keys act only when the matching button is enabled and visible, so a derived form
            ' that hides or disables a button also blocks its shortcut.
            If e.KeyCode = Keys.Delete Then
                If btnDelete.Enabled AndAlso btnDelete.Visible Then
                    If dgvBrowse.RowSelected IsNot Nothing Then
                        DeleteItems()
                    End If
                End If
            End If

            If e.KeyCode = Keys.Insert Then
                If btnNew.Enabled AndAlso btnNew.Visible Then
                    NewItem()
                End If
            End If
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        End Try
    End Sub

#End Region

#Region " Functions "
    Protected Function ItemSelected() As Boolean
        Try
            ' On no selection it throws and catches its own exception to show the message; the
            ' function then ends with no Return and yields False, which callers use to stop.
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            Else
                Return True
            End If
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Function

#End Region

#Region " Methods "

    Protected Overridable Sub DeleteItems()
        ' The count of visible columns is used as the cell index. With two visible columns at
        ' indexes 0 and 1, the key is read from cell 2, the first column after them.
        DeleteItems(dgvBrowse.ColumnsVisible)
    End Sub

    Protected Overridable Sub DeleteItems(ByVal intColumn As Integer)
        Try
            Cursor = Cursors.WaitCursor
            Dim drvSelected As DataGridViewRow
            If Not ItemSelected() Then
                Exit Sub
            End If
            drvSelected = dgvBrowse.RowSelected

            ' The list is refilled only when Delete reports success.
            If objTELLERAObject.Delete(drvSelected.Cells(intColumn).Value) Then
                FillList()
            End If
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Left empty in the base; the New button and the Insert key both end up here.
    ''' </summary>
    Protected Overridable Sub NewItem()
        'does a NEW necessary? Most TELLERAObject Load routines 
        'call a NEW automatically at the end of the Load.
        'NEW SHOULD do the same, and go ahead and call it.
    End Sub

    Protected Overridable Function EditItem() As Boolean
        ' Uses the same key column rule as DeleteItems.
        Return EditItem(dgvBrowse.ColumnsVisible)
    End Function

    Protected Overridable Function EditItem(ByVal intColumn As Integer) As Boolean
        Try
            Dim drvSelected As DataGridViewRow
            If Not ItemSelected() Then
                Return False
            End If
            drvSelected = dgvBrowse.RowSelected
            ' A True result only means the object was loaded from the key. An exception is passed
            ' to ErrorHandler and the function falls through to return False.
            objTELLERAObject.Load(drvSelected.Cells(intColumn).Value)
            Return True
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Function

    Protected Overridable Sub OpenItem(ByVal frm As EditForm)
        Try
            Cursor = Cursors.WaitCursor

            ' Only an OK result refreshes the grid; any other result leaves it as it was.
            If frm.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim intID As Integer
                ' The ID is read from the object before the refill so the saved record can be
                ' selected again in the new rows.
                intID = objTELLERAObject.ID
                FillList()
                dgvBrowse.SelectItem(intID)
            End If

        Catch objException As Exception
            Functions.ErrorHandler(objException)
        Finally
            ' Forms shown with ShowDialog are not disposed on close, so the form is disposed here
            ' whatever the result.
            frm.Dispose()
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overridable Sub Print()
        Try
            Cursor = Cursors.WaitCursor

            ' Each base project passes its own name as the first GetReport argument, together with
            ' ReportName.
            Select Case intProject

                Case BrowseProject.Configuration
                    Report = Functions.GetReport("Configuration", ReportName)
                Case BrowseProject.Reservations
                    Report = Functions.GetReport("Reservations", ReportName)
                Case BrowseProject.Reports
                    Report = Functions.GetReport("Reports", ReportName)
                Case BrowseProject.Billing
                    Report = Functions.GetReport("Billing", ReportName)
                Case BrowseProject.SystemAdministration
                    Report = Functions.GetReport("SystemAdministration", ReportName)

                Case BrowseProject.Campus
                    Report = Functions.GetReport("Campus", ReportName)
            End Select

            ' Report data comes from GetReportData, which in the base returns Nothing, so a
            ' derived form must override it to print rows.
            ReportDataSource = GetReportData()
            RunReport()
        Catch objException As Exception
            Functions.ErrorHandler(objException)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overridable Function GetReportData() As DataView
        ' Overridden by derived forms.
        Return Nothing
    End Function

    Protected Overridable Function GetListData() As DataView
        ' Overridden by derived forms to supply the rows FillList binds.
        Return Nothing
    End Function

    Protected Overridable Sub FillList()
        Try
            Cursor = Cursors.WaitCursor
            dgvBrowse.DataSource = GetListData()
            ' For example, a ListType of "Items" and 12 bound rows gives the header "Items (12)".
            dgvBrowse.Columns(0).HeaderText = strListType & " (" & dgvBrowse.Rows.Count & ")"
            ' The first column is auto-sized only when more than one column is visible and no
            ' saved column layout exists.
            If dgvBrowse.ColumnsVisible > 1 Then
                If dgvBrowse.ColumnsSaved = False Then
                    dgvBrowse.AutoResizeColumn(0, System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If
            ' Buttons are updated after binding so they reflect the new row count.
            EnableButtons()
        Catch objException As Exception
            ErrorHandler(objException)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overridable Sub SetLabels()

    End Sub

    Protected Overridable Sub SetObjects()

    End Sub

    Protected Overridable Sub EnableButtons()
        Try
            ' New is not touched here, so it stays usable on an empty list.
            btnEdit.Enabled = dgvBrowse.Rows.Count > 0
            btnDelete.Enabled = dgvBrowse.Rows.Count > 0
            btnPrint.Enabled = dgvBrowse.Rows.Count > 0

        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    Protected Overridable Sub AlignControls()
        Try
            ' Windows major version 6 and later get wider margins. For example, a 500 pixel high
            ' form with the grid at top 10 gives a grid height of 500 - (10 + 43) = 447 on version
            ' 6.
            If Environment.OSVersion.Version.Major < 6 Then
                dgvBrowse.Height = Me.Height - (dgvBrowse.Top + 39)
                dgvBrowse.Width = Me.Width - (96 + dgvBrowse.Left)
            Else
                dgvBrowse.Height = Me.Height - (dgvBrowse.Top + 43)
                dgvBrowse.Width = Me.Width - (104 + dgvBrowse.Left)
            End If


            If Not TELLERASettings Is Nothing Then
                ' At a DPI setting of 120 the grid shrinks by a further 12 pixels in height and 22
                ' in width.
                If TELLERASettings.DPISettings = 120 Then
                    With dgvBrowse
                        .Height -= 12
                        .Width -= 22
                    End With
                End If
            End If

            ' Buttons form a column 8 pixels to the right of the grid, each 2 pixels below the one
            ' before, so the column moves with every width change.
            btnNew.Top = dgvBrowse.Top
            btnNew.Left = dgvBrowse.Left + dgvBrowse.Width + 8

            btnEdit.Top = btnNew.Top + btnNew.Height + 2
            btnEdit.Left = btnNew.Left

            btnDelete.Top = btnEdit.Top + btnEdit.Height + 2
            btnDelete.Left = btnNew.Left

            btnPrint.Top = btnDelete.Top + btnDelete.Height + 2
            btnPrint.Left = btnNew.Left

            gbShow.Left = btnNew.Left

            ' Close lines up its bottom edge with the grid's bottom edge.
            btnClose.Top = dgvBrowse.Top + dgvBrowse.Height - btnClose.Height
            btnClose.Left = btnNew.Left


            If Not TELLERASettings Is Nothing Then
                If TELLERASettings.DPISettings = 120 Then
                    ' At 120 DPI the view options group is moved 8 pixels below Print, but only
                    ' when its top falls inside Print's vertical span.
                    If gbShow.Top < btnPrint.Top + btnPrint.Height Then
                        If gbShow.Top > btnPrint.Top Then
                            gbShow.Top = btnPrint.Top + btnPrint.Height + 8
                        End If
                    End If

                End If
            End If


        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

#End Region

End Class
