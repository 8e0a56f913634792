' Lists campus instructors in a browse grid built on the shared browse form, whose overridden
' hooks supply the list data, report data, button layout and edit handling. The text filter, the
' Active and Inactive boxes and Important Only together choose which rows appear. Editing opens
' frmInstructorEdit on the selected instructor, and New and Delete are hidden. Set Inactive writes
' Active = 0 for each selected row and then reloads the grid.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmInstructorBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Declarations "

    ''' <summary>
    ''' Button positions worked out on the first layout pass. Later passes put the buttons back at
    ''' these positions instead of shifting them again. Zero means not yet computed.
    ''' </summary>
    Private intEditTop As Integer
    Private intPrintTop As Integer
    ''' <summary>
    ''' Stays False until the first GetListData call, which uses a fixed filter instead of the
    ''' user's input.
    ''' </summary>
    Private blnInitialized As Boolean

#End Region

#Region " Constructor "

    Public Sub New()

        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Both clicking Display and ticking or unticking Important Only reload the grid.
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click, chkImportantOnly.CheckedChanged

        FillList()

    End Sub

    ' Enable/disable controls based on the outcome of the Selection Changed event.

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged

        Try

            ' True only when exactly one row is selected. With zero or several rows selected, Edit
            ' is disabled.
            Me.btnEdit.Enabled = (Me.dgvBrowse.SelectedRows.Count = 1)

        Catch oException As System.Exception

            Functions.ErrorHandler(oException)

        End Try

    End Sub

#End Region

#Region " Methods "

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        ' New and Delete are hidden, so the empty NewItem is never reached through its button.
        Me.btnNew.Visible = False
        Me.btnDelete.Visible = False
        Me.TELLERAObject = New Instructor
        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.TELLERACampus
        Me.ListType = "Instructors"

    End Sub

    Protected Overloads Overrides Function EditItem() As Boolean

        ' A new Instructor is assigned before the base EditItem runs. The edit form opens only
        ' when the base returns True.
        Me.TELLERAObject = New Instructor
        If MyBase.EditItem Then
            Me.OpenItem(New frmInstructorEdit(CType(Me.TELLERAObject, Instructor)))
        End If
    End Function

    Protected Overrides Sub NewItem()

        ' Because btnNew.Visible is set to false, this should never skip here.

    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView

        Dim dvList As DataView

        ' Blank out the grid columns
        If Not Me.blnInitialized Then
            Me.blnInitialized = True
            dvList = Common.List.CampusInstructors("zxqzxqzxq", chkInactive.Checked, chkInactive.Checked)
        Else
            ' A star in the filter becomes a percent sign, and a trailing percent sign is added,
            ' so "Sm*th" is sent as "Sm%th%".
            dvList = _
            Common.List.CampusInstructors( _
            Me.txtFilter.Text.Replace("*", "%") & "%", _
            Me.chkActive.Checked, _
            Me.chkInactive.Checked)
        End If

        If Me.chkImportantOnly.Checked Then

            ' Appending with AND keeps any row filter the view already has. Assigning instead
            ' would replace it.
            If dvList.RowFilter = String.Empty Then

                dvList.RowFilter = "Important <> 0"

            Else

                dvList.RowFilter &= " AND Important <> 0"

            End If

        End If

        Return dvList

    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView

        ' Uses the same filter conversion as the list, but passes Important Only to the data call
        ' instead of using a RowFilter.
        Return Common.ReportData.CampusInstructors(Me.txtFilter.Text.Replace("*", "%") & "%", Me.chkImportantOnly.Checked, Me.chkActive.Checked, Me.chkInactive.Checked)

    End Function

    Protected Overrides Sub AlignControls()

        MyBase.AlignControls()

        ' Make sure every control is aligned.
        If Me.dgvBrowse.Top = 8 Then Exit Sub

        ' On the first pass, Print takes Edit's place and Edit moves up into New's place. The
        ' results are stored so that later passes do not move the buttons up again.
        If Me.intEditTop = 0 Then

            'Edit is not below New.
            Me.btnPrint.Top = Me.btnEdit.Top
            Me.btnEdit.Top = Me.btnNew.Top
            Me.intEditTop = Me.btnEdit.Top
            Me.intPrintTop = Me.btnPrint.Top

        Else
            Me.btnPrint.Top = Me.intPrintTop
            Me.btnEdit.Top = Me.intEditTop
        End If

        ' Places Set Inactive 4 pixels below Print.
        Me.btnSetInactive.Top = Me.btnPrint.Top + Me.btnPrint.Height + 4

    End Sub

#Region " Set Item Active/Inactive "

    Private Sub btnSetInactive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetInactive.Click

        Me.SetInactive()

    End Sub

    Private Sub SetInactive()

        Dim oDataAccess As DataAccessComponent = Nothing

        Try

            ' Prepare the SQL statement for setting Active to 0.
            If Not MyBase.ItemSelected() Then

                Throw New System.Exception("Select (highlight) an item from the list.", _
                Globals.Variables.TELLERAException)

            End If

            ' Button2 makes No the default, so pressing Enter cancels.
            If MessageBox.Show("Are you sure you want to set the selected Instructors" & _
            " to Inactive?", "Set Inactive", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                Exit Sub

            End If

            oDataAccess = New DataAccessComponent

            For Each oRow As System.Windows.Forms.DataGridViewRow In Me.dgvBrowse.SelectedRows

                ' Sends one UPDATE per selected row. Apostrophes in the user name are doubled, so
                ' O'Neil is sent as O''Neil.
                oDataAccess.Execute("UPDATE dbo.tblCampusInstructor SET Active = 0, " & _
                "DateChanged = GETDATE(), ChangedBy = '" & Variables.TELLERAUser.Name.Replace( _
                "'", "''") & "' WHERE ID = " & oRow.Cells("ID").Value)

            Next

            oDataAccess.Dispose()
            ' Setting it to Nothing stops the Finally block from disposing it a second time. If an
            ' error occurs first, Finally disposes it instead.
            oDataAccess = Nothing

            Me.FillList()

        Catch oException As System.Exception

            Functions.ErrorHandler(oException)

        Finally

            If oDataAccess IsNot Nothing Then
                oDataAccess.Dispose()
                oDataAccess = Nothing
            End If

        End Try

    End Sub

#End Region

#End Region

End Class
