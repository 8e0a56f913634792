' Shows a dialog that lists web users in a grid and hands the chosen one back to the caller. On
' load, FillForm matches the record-limit menu to the stored setting, binds the search-method
' combo, and calls FillList with a placeholder value so the grid gets its columns but no real
' rows. Display reruns FillList with the typed text. OK or a double-click copies the selected row
' into the read-only properties and closes with DialogResult.OK. The record limit is kept in
' Variables.TELLERAUser.WebUserNumberOfRecords: the menu handlers and Closing write it, and
' FillList reads it.
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class frmWebUserPicker
    Inherits GenericForm

    ''' <summary>
    ''' These three fields keep their default values until btnOK_Click copies them from the selected
    ''' row.
    ''' </summary>
    Private intWebUserID As Integer
    Private intReservationCount As Integer
    Private strWebUser As String
    ''' <summary>
    ''' When ActiveOnly is set, FillList asks only for active users and passes False for the
    ''' reservations flag. blnReservationsOnly then changes only the window title.
    ''' </summary>
    Private blnActiveOnly As Boolean
    Private blnReservationsOnly As Boolean

#Region "Properties"

    Public ReadOnly Property WebUserID() As Integer
        Get
            Return intWebUserID
        End Get
    End Property

    Public ReadOnly Property WebUser() As String
        Get
            Return strWebUser
        End Get
    End Property

    Public ReadOnly Property ReservationCount() As Integer
        Get
            Return intReservationCount
        End Get
    End Property

    ''' <summary>
    ''' FillList reads this during Load, so it must be set before the form is shown to affect the
    ''' first fill.
    ''' </summary>
    WriteOnly Property ActiveOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnActiveOnly = Value
        End Set
    End Property

    WriteOnly Property ReservationsOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnReservationsOnly = Value
        End Set
    End Property

    Public Property WebUserEmailAddress As String
    ''' <summary>
    ''' When True, FillList adds a row filter that keeps only rows with a non-blank Security
    ''' Template.
    ''' </summary>
    Public Property WebSecurityTemplatesOnly As Boolean

#End Region

#Region "Controls"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click

        FillList()

    End Sub

    ''' <summary>
    ''' Handles both the OK button and a double-click on the grid. If no row is selected, the
    ''' exception goes to ErrorHandler before Close is reached, so the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvWebUsers.DoubleClick, btnOK.Click

        Try
            If dgvWebUsers.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            intWebUserID = dgvWebUsers.RowSelected.Cells("WebUserID").Value
            ' The name is read from column 0 by position. This is the same column whose header
            ' FillList replaces.
            strWebUser = dgvWebUsers.RowSelected.Cells(0).Value
            WebUserEmailAddress = dgvWebUsers.RowSelected.Cells("Email Address").Value
            intReservationCount = dgvWebUsers.RowSelected.Cells("ReservationCount").Value

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmWebUserPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    ''' <summary>
    ''' Saves the checked limit back to the user setting. If no menu item is checked, the stored
    ''' value is left as it was.
    ''' </summary>
    Private Sub frmWebUserPicker_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            If mnu1000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 1000
            ElseIf mnu5000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 5000
            ElseIf mnu10000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 10000
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub mnuNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1000.Click, mnu5000.Click, mnu10000.Click

        Dim mnuSelected As System.Windows.Forms.MenuItem = CType(sender, System.Windows.Forms.MenuItem)

        mnuSelected.Checked = True
        ' The caption is converted implicitly to an integer, for example "5000" to 5000, so the
        ' captions must stay numeric.
        Variables.TELLERAUser.WebUserNumberOfRecords = mnuSelected.Text

        'remove checked mark from other menu items
        Dim mnuMenuItem As System.Windows.Forms.MenuItem

        ' Clears the other items so only one limit is checked. Closing tests them in If/ElseIf
        ' order.
        For Each mnuMenuItem In mnuSelected.Parent.MenuItems
            If mnuMenuItem IsNot mnuSelected Then
                mnuMenuItem.Checked = False
            End If
        Next mnuMenuItem

    End Sub

#End Region

#Region "Methods"

    Private Sub FillForm()

        Try
            ' A stored 0 is shown as 10000. Any value not listed here leaves the menu checks as
            ' designed.
            Select Case Variables.TELLERAUser.WebUserNumberOfRecords
                Case 1000
                    Me.mnu1000.Checked = True
                    Me.mnu5000.Checked = False
                    Me.mnu10000.Checked = False
                Case 5000
                    Me.mnu1000.Checked = False
                    Me.mnu5000.Checked = True
                    Me.mnu10000.Checked = False
                Case 0, 10000
                    Me.mnu1000.Checked = False
                    Me.mnu5000.Checked = False
                    Me.mnu10000.Checked = True
            End Select

            Me.cboSearchBy.DataSource = LocalList.WebSearchMethods
            Me.cboSearchBy.DisplayMember = "Description"
            Me.cboSearchBy.ValueMember = "ID"
            Me.cboSearchBy.SelectedValue = Constants.WebSearchMethod.Description

            FillList(True)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillList()
        FillList(False)
    End Sub

    Private Sub FillList(ByVal blnInitialLoad As Boolean)

        Try
            ' FillList cannot choose a query without a search method, so a missing one raises an
            ' error.
            If Me.cboSearchBy.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Search Method is required.", Variables.TELLERAException)
            Dim strActualSearchValue As String
            Dim dvWebUsers As DataView = Nothing
            If blnInitialLoad Then
                'literally initialize the grid with a record that could NEVER possibly be found
                'allows for TELLERA.Common.Globals.Variables.TELLERAUser.WebUserNumberOfRecords to be honored on initial load without having to actually pull a list,
                'while allowing the zero array datasource to initialize columns correctly
                strActualSearchValue = "zxqzxqzxq"
            Else
                ' Turns * into % and appends %, so "smi*th" becomes "smi%th%". Blank text becomes
                ' "%", the same value passed for the filter that is not being searched.
                strActualSearchValue = Me.txtSearch.Text.Replace("*", "%") & "%"
            End If
            ' The search value goes into the description slot or the email slot, and the other
            ' slot gets "%".
            Select Case CType(Me.cboSearchBy.SelectedValue, Constants.WebSearchMethod)
                Case Constants.WebSearchMethod.Description
                    ' Active-only fills use the Active status and show two columns. Other fills
                    ' use All status, pass blnReservationsOnly plus an extra False, and show three
                    ' columns.
                    If blnActiveOnly Then
                        dgvWebUsers.ColumnsVisible = 2
                        dvWebUsers = List.WebUsers(Constants.WebUserStatus.Active, strActualSearchValue, "%", False, Variables.TELLERAUser.WebUserNumberOfRecords)
                    Else
                        dgvWebUsers.ColumnsVisible = 3
                        dvWebUsers = List.WebUsers(Constants.WebUserStatus.All, strActualSearchValue, "%", blnReservationsOnly, Variables.TELLERAUser.WebUserNumberOfRecords, False)
                    End If
                Case Constants.WebSearchMethod.Email
                    If blnActiveOnly Then
                        dgvWebUsers.ColumnsVisible = 2
                        dvWebUsers = List.WebUsers(Constants.WebUserStatus.Active, "%", strActualSearchValue, False, Variables.TELLERAUser.WebUserNumberOfRecords)
                    Else
                        dgvWebUsers.ColumnsVisible = 3
                        dvWebUsers = List.WebUsers(Constants.WebUserStatus.All, "%", strActualSearchValue, blnReservationsOnly, Variables.TELLERAUser.WebUserNumberOfRecords, False)
                    End If
            End Select
            ' A nonzero limit means the query may have been cut off. The row filter is cleared
            ' first so Count covers every returned row, then restored. For example, with a limit
            ' of 1000 and exactly 1000 rows, the title says "First 1000 Records".
            If Variables.TELLERAUser.WebUserNumberOfRecords <> 0 Then
                Dim strRowFilter As String = dvWebUsers.RowFilter
                dvWebUsers.RowFilter = String.Empty
                If dvWebUsers.Count = Variables.TELLERAUser.WebUserNumberOfRecords Then
                    If blnReservationsOnly Then
                        Me.Text = "Everyday Users With Reservations (First " & Variables.TELLERAUser.WebUserNumberOfRecords & " Records)"
                    Else
                        Me.Text = "Everyday Users (First " & Variables.TELLERAUser.WebUserNumberOfRecords & " Records)"
                    End If
                Else
                    If blnReservationsOnly Then
                        Me.Text = "Everyday Users With Reservations"
                    Else
                        Me.Text = "Everyday Users"
                    End If
                End If
                dvWebUsers.RowFilter = strRowFilter
            Else
                If blnReservationsOnly Then
                    Me.Text = "Everyday Users With Reservations"
                Else
                    Me.Text = "Everyday Users"
                End If
            End If
            ' Any existing filter is wrapped in parentheses before AND is added. For example, X
            ' becomes "(X) AND  LEN(Trim([Security Template])) > 0".
            If Me.WebSecurityTemplatesOnly Then
                If dvWebUsers.RowFilter.Length > 0 Then
                    dvWebUsers.RowFilter = "(" & dvWebUsers.RowFilter & ") AND "
                End If
                dvWebUsers.RowFilter = dvWebUsers.RowFilter & " LEN(Trim([Security Template])) > 0"
            End If

            dgvWebUsers.DataSource = dvWebUsers

            ' Sets the header count after binding, so it counts rows left after any row filter.
            dgvWebUsers.Columns(0).HeaderText = "Everyday Users (" & dgvWebUsers.Rows.Count & ")"
            dgvWebUsers.Columns(1).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            ' Auto-sizes the first column only when the grid has no saved column layout, so saved
            ' widths are not overwritten.
            If Not dgvWebUsers.ColumnsSaved Then
                dgvWebUsers.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
