' Browses help-text records in a grid, optionally scoped to one parent record and parent type
' passed to the constructor. The parent type sets the caption, the choices in the type combo and
' its default selection, while a zero parent ID selects the unscoped overloads for list, report
' and edit. SetObjects hides New and Delete and shifts Print and Edit up, and AlignControls
' repeats that shift using the Edit position SetObjects recorded. Editing loads the selected row's
' record by its lookup key, shows it modally, and on OK refills the list and reselects the record
' by its description.
Imports TELLERA.Common.Data.LocalData
Imports TELLERA.Common.Globals

Public Class frmWebTextBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm
    ''' <summary>
    ''' Edit button top as recorded in SetObjects; zero means not yet recorded, and AlignControls
    ''' then falls back to Edit's current top.
    ''' </summary>
    Private intEditTop As Integer
    Private intParentTypeID As Common.Constants.ParentType
    ''' <summary>
    ''' Zero means no parent scope, which is what the parameterless constructor leaves.
    ''' </summary>
    Private intParentID As Integer
    Private strParentDescription As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Code Added by the Form Template "

    Private Sub cboType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectionChangeCommitted, cboType.SelectedValueValidated
        FillList()
    End Sub

#End Region
    Private Sub frmWebTextBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Any other parent type leaves the caption unchanged.
            Select Case intParentTypeID
                Case Common.Constants.ParentType.KioskBuild
                    Text = "Kiosk Help Text - " & strParentDescription
                Case Common.Constants.ParentType.VendorPortal
                    Text = "Process Template Help Text - " & strParentDescription
            End Select
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkObsolete_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkObsolete.CheckedChanged
        FillList()
    End Sub

    ''' <summary>
    ''' The parent fields are set after InitializeComponent and before the form loads, which is when
    ''' the caption reads them.
    ''' </summary>
    Public Sub New(ByVal intParent As Integer, ByVal intParentType As Common.Constants.ParentType, ByVal strDescription As String)
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        intParentID = intParent
        intParentTypeID = intParentType
        strParentDescription = strDescription
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New WebText
        Project = BrowseProject.Configuration
        ListType = "Help Text"
        Me.chkActive.Visible = False
        Me.chkInactive.Visible = False
        ' Kiosk parents preselect the Kiosk type, while vendor-portal parents and unscoped use
        ' preselect AllTypes, each with its own list of types.
        Select Case intParentTypeID
            Case Common.Constants.ParentType.KioskBuild
                cboType.DataSource = Common.LocalList.WebTextParentTypes(True, False)
                cboType.SelectedValue = Common.Constants.WebTextParentType.Kiosk
            Case Common.Constants.ParentType.VendorPortal
                cboType.DataSource = Common.LocalList.WebTextParentTypes(False, True)
                cboType.SelectedValue = Common.Constants.WebTextParentType.AllTypes
            Case Else
                cboType.DataSource = Common.LocalList.WebTextParentTypes()

                cboType.SelectedValue = Common.Constants.WebTextParentType.AllTypes


        End Select

        ' The Edit position must be read before the buttons are moved below.
        intEditTop = Me.btnEdit.Top
        ' With New and Delete hidden, Print takes Edit's old top and Edit takes New's, e.g. Edit
        ' at 40 and New at 10 gives Print 40 and Edit 10.
        Me.btnNew.Visible = False
        Me.btnDelete.Visible = False
        Me.btnPrint.Top = Me.btnEdit.Top
        Me.btnEdit.Top = Me.btnNew.Top
        dgvBrowse.IDColumn = 0
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView

        ' With nothing selected the combo is reset to AllTypes, so the query always gets a
        ' concrete type.
        If cboType.CheckValueSelected = Common.Constants.EMSIDNothing Then
            cboType.SelectedValue = Common.Constants.WebTextParentType.AllTypes
        End If
        If intParentID = 0 Then
            Return Common.LocalList.WebText(CInt(cboType.SelectedValue), chkObsolete.Checked)
        Else
            Return Common.LocalList.WebText(CInt(cboType.SelectedValue), intParentTypeID, intParentID, chkObsolete.Checked)
        End If

    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        If cboType.CheckValueSelected = Common.Constants.EMSIDNothing Then
            cboType.SelectedValue = Common.Constants.WebTextParentType.AllTypes
        End If
        If intParentID = 0 Then
            ' The report path converts the combo value through GetWebTextParentType rather than
            ' passing it raw as the list path does.
            Return Common.ReportData.WebText(Common.Globals.Functions.GetWebTextParentType(CInt(cboType.SelectedValue)), chkObsolete.Checked)
        Else
            Return Common.ReportData.WebText(Common.Globals.Functions.GetWebTextParentType(CInt(cboType.SelectedValue)), intParentTypeID, intParentID, True, chkObsolete.Checked)
        End If

    End Function

    Protected Overrides Sub NewItem()

        Try
            TELLERAObject = New WebText()

            OpenWebText()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Function EditItem() As Boolean
        Dim dgvRow As DataGridViewRow = dgvBrowse.RowSelected
        ' Unscoped, the record's parent comes from the selected row's ParentID and ParentTypeID
        ' columns; scoped, from the form's own parent.
        If intParentID = 0 Then
            If dgvBrowse.RowSelected IsNot Nothing Then
                TELLERAObject = New WebText(CInt(dgvRow.Cells("ParentID").Value), CType(dgvRow.Cells("ParentTypeID").Value, Common.Constants.ParentType))
            Else
                TELLERAObject = New WebText()
            End If
        Else
            TELLERAObject = New WebText(intParentID, intParentTypeID)
        End If
        ' Without a selected row no record is loaded and no editor opens; the function returns the
        ' Boolean default, False, on every path.
        If dgvRow IsNot Nothing Then
            CType(TELLERAObject, WebText).Load(dgvRow.Cells("Lookup Key").Value.ToString())
            OpenWebText()
        End If
    End Function

    Private Sub OpenWebText()
        Dim frmEdit As frmWebTextEdit
        Try
            Cursor = Cursors.WaitCursor
            frmEdit = New frmWebTextEdit(CType(TELLERAObject, WebText))
            If frmEdit.ShowDialog(MdiParent) = DialogResult.OK Then
                ' The description is read after the edit so the refilled list reselects the record
                ' by its possibly changed value.
                Dim strDescription As String = CType(TELLERAObject, WebText).Description
                FillList()
                dgvBrowse.SelectItem(strDescription)
            End If
            frmEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored even when the editor throws.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        Try
            ' Skips when the Edit button doesn't exist yet; otherwise it restores the layout
            ' SetObjects set up, after the base alignment.
            If btnEdit IsNot Nothing Then
                If intEditTop = 0 Then
                    Me.btnPrint.Top = Me.btnEdit.Top
                Else
                    Me.btnPrint.Top = intEditTop
                End If
                Me.btnEdit.Top = Me.btnNew.Top
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
