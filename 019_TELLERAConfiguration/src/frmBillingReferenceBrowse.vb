' Lists billing references in a grid, filtered by search text, active/inactive flags, a group and
' a bill-to group, and capped at a record count the user picks from a menu. Opened modally it
' works as a picker: Select or edit closes the form with OK, and the caller reads BillingReference
' and BillingReferenceDescription from the selected row. Opened normally, new and edit both go
' through OpenBillingReference, which shows the edit dialog and then reloads the list. The record
' cap lives on the global user object: SetObjects reads it to check a menu item, while menu clicks
' and FormClosing write it back.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.ReportData
Imports TELLERA.Common.Data

Public Class frmBillingReferenceBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    ''' <summary>
    ''' Group filters passed to both the list and report queries; they stay zero unless set by a
    ''' constructor.
    ''' </summary>
    Private intGroupID As Integer
    Private intBillToGroupID As Integer

    ''' <summary>
    ''' Leaves both group filters at zero.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Column 0 is the ID column set in SetObjects; returns an empty string when no row is
    ''' selected.
    ''' </summary>
    Public ReadOnly Property BillingReference() As String
        Get
            If dgvBrowse.RowSelected IsNot Nothing Then
                Return dgvBrowse.RowSelected.Cells(0).Value
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property BillingReferenceDescription() As String
        Get
            If dgvBrowse.RowSelected IsNot Nothing Then
                Return TELLERA.Common.Globals.Functions.Nz(dgvBrowse.RowSelected.Cells(1).Value, String.Empty)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        Try
            FillList()
        Catch exc As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    Private Sub frmBillingReferenceBrowse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only the first checked item is saved; if none is checked, the stored count is left
            ' unchanged.
            If mnu100.Checked Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = 100
            ElseIf mnu250.Checked Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = 250
            ElseIf mnu500.Checked Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = 500
            ElseIf mnu1000.Checked Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = 1000
            ElseIf mnu2500.Checked Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = 2500
            End If
        Catch exc As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by all five count items. The caption is converted to the count, so clicking "500"
    ''' stores 500, and the caption must therefore be a plain number. Unchecking the siblings
    ''' afterwards keeps exactly one item checked.
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu250.Click, mnu500.Click, mnu1000.Click, mnu2500.Click

        Dim mnu As System.Windows.Forms.MenuItem = CType(sender, System.Windows.Forms.MenuItem)
        mnu.Checked = True
        TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords = CType(mnu.Text, Integer)
        Dim checkMenu As System.Windows.Forms.MenuItem
        For Each checkMenu In mnu.Parent.MenuItems
            If Not checkMenu Is mnu Then checkMenu.Checked = False
        Next
    End Sub


    ''' <summary>
    ''' Filters by group only, with the bill-to group left at zero.
    ''' </summary>
    Public Sub New(intGroup As Integer)
        Me.New(intGroup, 0)
    End Sub


    Public Sub New(intGroup As Integer, intBillToGroup As Integer)
        InitializeComponent()
        intGroupID = intGroup
        intBillToGroupID = intBillToGroup
    End Sub


    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        MyBase.TELLERAObject = New BillingReference
        MyBase.ListType = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural
        MyBase.Project = BrowseForm.BrowseProject.StandardSort
        mnuOptions.ContextMenu = ctxOptions

        ' A stored 0 is shown as 2500, the largest cap. Any other value matches no case and leaves
        ' the items as designed.
        Select Case TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords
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
            Case 2500, 0
                mnu100.Checked = False
                mnu250.Checked = False
                mnu500.Checked = False
                mnu1000.Checked = False
                mnu2500.Checked = True
        End Select

        ' In picker mode the New button becomes Select, and NewItem returns the chosen row instead
        ' of creating an item.
        If MyBase.Modal Then
            MyBase.HideViewOptions = True
            MyBase.btnNew.Text = "&Select"
            MyBase.btnEdit.Visible = False
            MyBase.btnDelete.Visible = False
            MyBase.btnPrint.Visible = False
        End If

        ' Grid column 0 holds the ID that SelectItem and the BillingReference property rely on.
        MyBase.dgvBrowse.IDColumn = 0
    End Sub

    Protected Overrides Function EditItem() As Boolean
        Try
            ' In picker mode, editing a row means choosing it, so the form closes with OK.
            If MyBase.Modal Then
                MyBase.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Return True
            End If

            ' A fresh object is loaded from the selected row's ID before the editor opens; with no
            ' row selected, nothing opens.
            MyBase.TELLERAObject = New BillingReference
            Dim Row As System.Windows.Forms.DataGridViewRow
            Row = MyBase.dgvBrowse.RowSelected

            If Row IsNot Nothing Then
                CType(MyBase.TELLERAObject, BillingReference).Load(Row.Cells(0).Value.ToString)
                OpenBillingReference()
            End If


        Catch exc As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exc)
        End Try
    End Function

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The filter is wrapped in % and each * becomes %, so "ab*c" is sent as "%ab%c%" and
        ' matches any text containing ab followed later by c. The user's record cap limits the
        ' rows returned.
        Return TELLERA.Common.List.BillingReferences("%" & txtFilter.Text.Replace("*", "%") & "%", chkActive.Checked, chkInactive.Checked, intGroupID, intBillToGroupID, TELLERA.Common.Globals.Variables.TELLERAUser.BillingReferenceNumberOfRecords)
    End Function


    Protected Overrides Function GetReportData() As System.Data.DataView

        ' Uses the same filters as the list but passes no record cap.
        Return TELLERA.Common.ReportData.BillingReferences("%" & txtFilter.Text.Replace("*", "%") & "%", chkActive.Checked, chkInactive.Checked, intGroupID, intBillToGroupID)

    End Function


    Private Sub OpenBillingReference()

        Dim frm As frmBillingReferenceEdit
        Try
            Me.Cursor = Cursors.WaitCursor

            frm = New frmBillingReferenceEdit(CType(TELLERAObject, BillingReference))

            ' On OK the ID is read from the edited object, the list is rebuilt, and the row with
            ' that ID is selected again.
            If frm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then

                Dim strID As String = CType(MyBase.TELLERAObject, BillingReference).ID
                FillList()
                dgvBrowse.SelectItem(strID)

            End If

            frm.Dispose()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Protected Overrides Sub NewItem()
        Try
            ' Select closes with OK only when a row is selected; otherwise the click does nothing.
            If MyBase.Modal Then
                If MyBase.ItemSelected Then
                    MyBase.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
                Return
            End If

            MyBase.TELLERAObject = New BillingReference

            OpenBillingReference()

        Catch exc As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub

    Protected Overrides Sub DeleteItems()

        Dim Row As System.Windows.Forms.DataGridViewRow
        Try

            Me.Cursor = Cursors.WaitCursor

            ' With nothing selected it returns early, and the Finally block still restores the
            ' cursor.
            If Not MyBase.ItemSelected Then
                Return
            End If

            MyBase.TELLERAObject = New BillingReference
            Row = MyBase.dgvBrowse.RowSelected
            ' The list is reloaded only when Delete reports success.
            If CType(MyBase.TELLERAObject, BillingReference).Delete(Row.Cells(0).Value.ToString) Then
                FillList()
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
