' Lists PO numbers in a grid, filtered by text, active and inactive flags and the group and
' bill-to group given to the constructor, and capped by a per-user record limit. When shown
' modally it acts as a picker: the New button becomes Select, and confirming closes with OK so the
' caller reads PONumber and PONumberDescription from the selected row. Otherwise, new and edit
' open an edit dialog, then refill the list and reselect the saved item by ID. The record limit is
' read in SetObjects to check one menu item, changed by menu clicks and written back when the form
' closes.
Imports TELLERA.Common.Globals

Public Class frmPONumberBrowse

#Region " Properties "

    ''' <summary>
    ''' Comes from the first cell of the selected row, or is an empty string when no row is
    ''' selected, which is what a modal caller sees if nothing was picked.
    ''' </summary>
    Public ReadOnly Property PONumber() As String
        Get
            If dgvBrowse.RowSelected IsNot Nothing Then
                Return CType(dgvBrowse.RowSelected.Cells(0).Value, String)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property PONumberDescription() As String
        Get
            If dgvBrowse.RowSelected IsNot Nothing Then
                ' Takes the second cell, passed through Functions.Nz with an empty-string
                ' fallback.
                Return CStr(Functions.Nz(dgvBrowse.RowSelected.Cells(1).Value, String.Empty))
            Else
                Return String.Empty
            End If
        End Get
    End Property

#End Region

#Region " Private Members "

    ' --- In Params ---
    Private intGroupID As Integer
    ''' <summary>
    ''' Set only by the constructors: the one-argument constructor passes 0 here, and the
    ''' parameterless one leaves both IDs at 0. Both are forwarded to the list and report queries.
    ''' </summary>
    Private intBillToGroupID As Integer

#End Region

#Region " Event Procedures "

    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        Try
            FillList()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmPONumberBrowse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Only the first checked item is saved; if none is checked, the stored limit stays as
            ' it was.
            If mnu100.Checked Then
                Variables.TELLERAUser.PONumberNumberOfRecords = 100
            ElseIf mnu250.Checked Then
                Variables.TELLERAUser.PONumberNumberOfRecords = 250
            ElseIf mnu500.Checked Then
                Variables.TELLERAUser.PONumberNumberOfRecords = 500
            ElseIf mnu1000.Checked Then
                Variables.TELLERAUser.PONumberNumberOfRecords = 1000
            ElseIf mnu2500.Checked Then
                Variables.TELLERAUser.PONumberNumberOfRecords = 2500
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all five limit items. The item text is parsed with CInt, so each caption
    ''' must be a plain number such as "250".
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu250.Click, mnu500.Click, mnu1000.Click, mnu2500.Click
        Dim menuSelected As MenuItem = CType(sender, MenuItem)
        menuSelected.Checked = True
        Variables.TELLERAUser.PONumberNumberOfRecords = CInt(menuSelected.Text)
        Dim mnuItem As MenuItem
        ' Unchecks every sibling, so exactly one limit stays checked.
        For Each mnuItem In menuSelected.Parent.MenuItems
            If mnuItem IsNot menuSelected Then
                mnuItem.Checked = False
            End If
        Next
    End Sub
#End Region

#Region " Constructors "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal intGroup As Integer)
        Me.New(intGroup, 0)
    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal intBillToGroup As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.intGroupID = intGroup
        Me.intBillToGroupID = intBillToGroup

    End Sub

#End Region

#Region " Overridden Methods "

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New TELLERA.Configuration.PONumber
        ListType = Variables.TELLERASettings.PONumberTitlePlural
        Project = Common.BaseObjects.BrowseForm.BrowseProject.Configuration

        mnuOptions.ContextMenu = ctxOptions

        ' A stored value outside these cases leaves the checks as the designer set them.
        Select Case Variables.TELLERAUser.PONumberNumberOfRecords
            Case 100
                mnu100.Checked = True
                mnu250.Checked = False
                mnu500.Checked = False
                mnu1000.Checked = False
                mnu2500.Checked = False
            Case 250
                mnu100.Checked = False
                mnu250.Checked = True
                mnu500.Checked = False
                mnu1000.Checked = False
                mnu2500.Checked = False
            Case 500
                mnu100.Checked = False
                mnu250.Checked = False
                mnu500.Checked = True
                mnu1000.Checked = False
                mnu2500.Checked = False
            Case 1000
                mnu100.Checked = False
                mnu250.Checked = False
                mnu500.Checked = False
                mnu1000.Checked = True
                mnu2500.Checked = False
            ' A stored 0 is shown as 2500, but the value itself stays 0 until a menu click or
            ' closing saves a new one.
            Case 0, 2500
                mnu100.Checked = False
                mnu250.Checked = False
                mnu500.Checked = False
                mnu1000.Checked = False
                mnu2500.Checked = True
        End Select

        ' Modal use turns the form into a picker, so edit, delete and print are hidden.
        If Modal Then
            HideViewOptions = True
            btnNew.Text = "&Select"
            btnEdit.Visible = False
            btnDelete.Visible = False
            btnPrint.Visible = False
        End If

        ' Column 0 holds the ID, the same cell that the PONumber property, EditItem and
        ' DeleteItems read.
        dgvBrowse.IDColumn = 0

    End Sub

    Protected Overrides Function EditItem() As Boolean

        Try
            ' In picker mode, editing just confirms the current row. The other path has no Return,
            ' so it yields False by the default for Boolean.
            If Modal Then
                DialogResult = DialogResult.OK
                Me.Close()
                Return True
            End If

            TELLERAObject = New PONumber

            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            If row IsNot Nothing Then
                CType(TELLERAObject, PONumber).Load(row.Cells(0).Value.ToString)
                OpenPONumber()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Function

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The filter is wrapped in % and each user * becomes %, so "ab*c" becomes "%ab%c%". The
        ' last argument is the user's record limit.
        Return TELLERA.Common.List.PONumbers("%" & txtFilter.Text.Replace("*", "%") & "%", chkActive.Checked, chkInactive.Checked, intGroupID, intBillToGroupID, Variables.TELLERAUser.PONumberNumberOfRecords)
    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        ' Same filter and groups as the list, but without the record limit.
        Return TELLERA.Common.ReportData.PONumbers("%" & txtFilter.Text.Replace("*", "%") & "%", chkActive.Checked, chkInactive.Checked, intGroupID, intBillToGroupID)
    End Function

    Private Sub OpenPONumber()

        Try
            Cursor = Cursors.WaitCursor

            Dim frmEdit As New frmPONumberEdit(CType(TELLERAObject, PONumber))
            If frmEdit.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                ' The ID is read after the dialog so that a newly created item's ID is known, then
                ' reselected once FillList rebuilds the grid.
                Dim strID As String = CType(TELLERAObject, PONumber).ID
                FillList()
                dgvBrowse.SelectItem(strID)
            End If
            ' Disposed whether the dialog returned OK or not.
            frmEdit.Dispose()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Sub NewItem()

        Try
            ' In picker mode, New acts as Select: it closes with OK only when a row is selected
            ' and otherwise leaves the form open.
            If Modal Then
                If ItemSelected() Then
                    DialogResult = DialogResult.OK
                    Me.Close()
                End If
                Exit Sub
            End If

            TELLERAObject = New TELLERA.Configuration.PONumber
            OpenPONumber()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub DeleteItems()

        Try
            Cursor = Cursors.WaitCursor

            ' Leaving early here still runs the Finally block, so the wait cursor is reset.
            If ItemSelected() = False Then Exit Sub

            TELLERAObject = New TELLERA.Configuration.PONumber
            Dim row As DataGridViewRow = dgvBrowse.RowSelected
            ' The grid is refilled only when Delete reports success.
            If CType(TELLERAObject, PONumber).Delete(row.Cells(0).Value.ToString) Then
                FillList()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default

        End Try

    End Sub

#End Region

End Class
