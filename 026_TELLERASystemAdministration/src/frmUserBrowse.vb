' Shows a browsable list of users and lets the user create, edit, copy, print and export them,
' building on the shared BrowseForm behaviour. SetObjects picks the layout and the starting view
' from the licence keys and the signed-in user's type. The text of cboDisplayProperties then
' chooses which query GetListData runs and how FillList labels the columns. Edit, New and Copy all
' open the same navigator edit form on the User held in TELLERAObject, while export runs its own
' query straight to Excel.
#Region " Option Statements "

Option Explicit On

#End Region

#Region " Imports Statements "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

#End Region

Public Class frmUserBrowse
    Inherits BrowseForm

#Region " Class Member Declarations "

    Private blnFillingUsers As Boolean

#End Region

#Region " Constructor "

    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Methods "

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportUsers()
    End Sub

    Private Sub rdoAcademicProperties_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CheckedChanged fires both for the button being cleared and the one being checked, so
        ' refilling only when Checked is true avoids loading the list twice.
        If DirectCast(sender, RadioButton).Checked Then
            FillList()
        End If
    End Sub

    Private Sub cboDisplayProperties_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDisplayProperties.SelectedValueValidated, cboDisplayProperties.SelectionChangeCommitted
        Try
            ' When nothing is selected, the text is reset to "Event Properties" so that
            ' GetListData always has a view it recognises.
            If cboDisplayProperties.CheckValueSelected() = Constants.EMSIDNothing Then
                cboDisplayProperties.Text = "Event Properties"
            End If
            ' The grid is cleared before refilling because the two views have different column
            ' sets.
            dgvBrowse.Clear()
            FillList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyUser()
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New User
        Me.Project = BrowseProject.Administrator_Setup
        Me.ListType = "Users"
        pnlUserLimit.Enabled = True
        lblUserCountLimit.Text = Variables.TELLERASettings.UserLimit

        'Adjust the start of the list/grid
        dgvBrowse.Top = dgvBrowse.Top + pnlUserLimit.Height
        ' Both Top and Height grow by the panel height, moving the grid down to make room for
        ' pnlUserLimit.
        dgvBrowse.Height = dgvBrowse.Height + pnlUserLimit.Height

        ' Without the AcademicProperty licence the view selector is hidden. With the licence but
        ' as a non-administrator, the view is fixed to Academic Properties. Only an administrator
        ' with the licence gets the selector shown and the controls shifted below it.
        If Not Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AcademicProperty) OrElse Variables.TELLERAUser.Type <> Constants.UserType.Administrator Then
            If Not Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AcademicProperty) Then
                pnlDisplayProperties.Visible = False
            ElseIf Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AcademicProperty) AndAlso Variables.TELLERAUser.Type <> Constants.UserType.Administrator Then
                cboDisplayProperties.Text = "Academic Properties"
            End If
        Else
            'Adjust the start of the list/grid
            dgvBrowse.Top = dgvBrowse.Top + pnlDisplayProperties.Height
            dgvBrowse.Height = dgvBrowse.Height + pnlDisplayProperties.Height
            btnPrint.Top = btnPrint.Top + pnlDisplayProperties.Height
            btnExport.Top = btnExport.Top + pnlDisplayProperties.Height
            btnCopy.Top = btnCopy.Top + pnlDisplayProperties.Height
            gbShow.Top = gbShow.Top + pnlDisplayProperties.Height
        End If
    End Sub

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return ReportData.Users(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New User
        ' A fresh User is assigned before the base call, and the edit form opens only when the
        ' base call returns True.
        If MyBase.EditItem() Then
            'Make sure that we do not open the item in two seperate windows
            OpenItem(New frmUserNavigatorEdit(DirectCast(TELLERAObject, User)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New User
        OpenItem(New frmUserNavigatorEdit(DirectCast(TELLERAObject, User)))
    End Sub

    Private Sub ExportUsers()
        Try
            Dim clsDataAccess As DataAccessComponent
            Dim dvData As DataView
            clsDataAccess = New DataAccessComponent
            'Create the DataView
            dvData = clsDataAccess.Retrieve("tellera_ADM_User_EmailList", Nothing)
            'Create a ListView with the DataView
            Dim lstListView = New TELLERA.Common.Controls.ListView
            ' Every column of the result is made visible, so all of them reach the spreadsheet.
            lstListView.ColumnsVisible = dvData.Table.Columns.Count
            lstListView.DataSource = dvData

            BaseObjects.Functions.OutputToExcel(lstListView, "User List")

            'Clean up
            clsDataAccess.Dispose()
            clsDataAccess = Nothing
            dvData.Dispose()
            dvData = Nothing
            lstListView.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        ' Export is allowed only when the grid has at least one row.
        btnExport.Enabled = dgvBrowse.Rows.Count > 0
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The Event view shows 5 columns and the Academic view shows 7. Because CopyUser reads the
        ' ID at index ColumnsVisible, it reads cell 5 or cell 7 depending on the view.
        dgvBrowse.ColumnsVisible = 5
        If cboDisplayProperties.Text = "Event Properties" Then
            Return List.Users(Nothing, chkActive.Checked, chkInactive.Checked, Constants.EMSIDNothing, Nothing, Nothing, True)
        ElseIf cboDisplayProperties.Text = "Academic Properties" Then
            dgvBrowse.ColumnsVisible = 7
            Dim dvUsers As DataView
            dvUsers = List.Users(Nothing, chkActive.Checked, chkInactive.Checked, True)

            If Variables.TELLERAUser.Type <> UserType.Administrator Then
                If dvUsers.RowFilter = String.Empty Then
                    dvUsers.RowFilter = "UserType <> " & UserType.Administrator & " AND DomainID = " & Variables.TELLERAUser.DomainID.ToString()
                Else
                    ' An existing filter is wrapped in parentheses so that an OR inside it cannot
                    ' escape the added conditions. For example, "A OR B" becomes "(A OR B) AND
                    ' UserType <> … AND DomainID = …", which limits non-administrators to
                    ' non-administrator users in their own domain.
                    dvUsers.RowFilter = "(" & dvUsers.RowFilter & ") AND UserType <> " & UserType.Administrator & " AND DomainID = " & Variables.TELLERAUser.DomainID.ToString()
                End If
            End If

            ' The Contains check stops column 1 from being added again on each refill.
            If Variables.TELLERAUser.Type <> UserType.Administrator AndAlso Not dgvBrowse.HiddenColumns.Contains(1) Then
                dgvBrowse.HiddenColumns.Add(1)
            End If

            Return dvUsers
        Else
            ' Any other combo text yields no data source.
            Return Nothing
        End If
    End Function

    Protected Overrides Sub FillList()
        MyBase.FillList()

        If (cboDisplayProperties.Text = "Academic Properties") Then
            ' The headers are renamed after the base fill has built the columns, using the
            ' configured singular titles.
            dgvBrowse.Columns(4).HeaderText = Variables.TELLERASettings.DomainTitleSingular
            dgvBrowse.Columns(5).HeaderText = Variables.TELLERASettings.AcademicUnitTitleSingular
            ' Auto-sizing is skipped when the user has saved column widths, so that their layout
            ' is kept.
            If Not dgvBrowse.ColumnsSaved Then
                dgvBrowse.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBrowse.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        End If
    End Sub

    Private Sub CopyUser()
        Try
            If Not ItemSelected() Then Exit Sub

            TELLERAObject = New User
            TELLERAObject.Load(CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value))
            DirectCast(TELLERAObject, User).LoadRooms()
            'Adjust copy information
            For Each dr As DataRowView In DirectCast(TELLERAObject, User).Rooms()
                ' Each room's OriginalValue is zeroed so the copy carries none of the source
                ' user's original room values.
                dr("OriginalValue") = 0
            Next
            ' An ID of 0 together with the Copy flag marks the object as a new user. A user name
            ' of "lab" becomes "Copy of lab".
            TELLERAObject.ID = 0
            DirectCast(TELLERAObject, User).Copy = True
            DirectCast(TELLERAObject, User).UserName = "Copy of " & DirectCast(TELLERAObject, User).UserName
            OpenItem(New frmUserNavigatorEdit(DirectCast(TELLERAObject, User)))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' The null check keeps this from touching the buttons before they exist. When they do
        ' exist, Export and Copy are lined up with the New button's left edge.
        If Not btnExport Is Nothing Then
            btnExport.Left = btnNew.Left
            btnCopy.Left = btnNew.Left
        End If
    End Sub

End Class
