' Edits a WebMenu record. FillForm copies the menu into text boxes, check boxes, the parent combo
' and a translations grid, then calls ShowHideFields. GetFieldValues writes the controls back to
' the object and works out a parent ID when none is picked. SetFieldDataSources limits the parent
' combo to top-level rows. Grid edits set DataChanged and flag the edited row, and FormActivated
' marks a brand-new menu (MenuID 0) as changed on its first activation only.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmWebMenuEdit
    Inherits EditForm
    ''' <summary>
    ''' Set on the first FormActivated call so the new-menu check runs only once per form instance.
    ''' </summary>
    Private _bolFormActivated As Boolean

    Public Sub New(ByVal objWebMenu As WebMenu)
        MyBase.New(objWebMenu)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Control Events"
    Private Sub dgvTranslations_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTranslations.CellValueChanged
        Try

            'If we are changed the value then the form has changed
            If e.RowIndex >= 0 Then
                DataChanged = True
                'Update the Edited column so that the changed record is updated or inserted correctly on the DB.
                dgvTranslations.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Form Methods"
    Protected Overrides Sub FillForm()
        Dim objWebMenu As WebMenu

        Try
            Cursor = Cursors.WaitCursor
            Call MyBase.FillForm()

            dgvTranslations.ReadOnly = False
            dgvTranslations.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvTranslations.StandardTab = False

            objWebMenu = CType(TELLERAObject, WebMenu)
            ' Only a menu that already has an ID (non-zero) clears SelectNothingFlag on the parent
            ' combo.
            If objWebMenu.MenuID <> 0 Then
                cboParentMenu.SelectNothingFlag = False
            End If

            AddSpellCheckControls(txtMenuText)

            txtMenuText.Text = objWebMenu.MenuText
            txtSequence.Value = CDbl(objWebMenu.Sequence)
            txtLink.Text = objWebMenu.Link
            cboParentMenu.SelectedValue = objWebMenu.ParentID
            chkNewWindow.Checked = objWebMenu.NewWindow
            chkAuthenticatedOnly.Checked = objWebMenu.AuthenticatedOnly

            ' If no translations are loaded, List.WebMenuTranslations is called with 0, so the
            ' grid below always gets a data source.
            If objWebMenu.Translations Is Nothing Then
                objWebMenu.Translations = List.WebMenuTranslations(0)
            End If

            dgvTranslations.DataSource = objWebMenu.Translations
            ' The first grid column is locked; the other columns stay editable because the grid
            ' itself was made editable above.
            dgvTranslations.Columns(0).ReadOnly = True

            ' Only a negative MenuID under parent -2, -14 or -99 counts as a system menu here.
            ' ShowHideFields runs afterwards and can re-enable txtLink for MenuID -10 or -11.
            If objWebMenu.ParentID = -2 OrElse objWebMenu.ParentID = -14 OrElse objWebMenu.ParentID = -99 Then
                If objWebMenu.MenuID < 0 Then
                    'System Menu
                    lblLink.Enabled = False
                    txtLink.Enabled = False
                    chkNewWindow.Enabled = False
                    chkAuthenticatedOnly.Enabled = False
                    lblSystemText.Visible = True
                    lblSystemText.Text = "TELLERA Menu: " & objWebMenu.SystemText
                End If
            End If

            ShowHideFields()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub FormActivated()
        Try
            If Not _bolFormActivated Then
                _bolFormActivated = True

                ' A new menu is flagged as changed even before the user edits any field.
                If CType(TELLERAObject, WebMenu).MenuID = 0 Then
                    DataChanged = True
                End If

                'Set focus on the first tab to bring the tabpage focus events
                tabItem.TabStop = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        Dim objWebMenu As WebMenu

        Call MyBase.GetFieldValues()
        objWebMenu = CType(TELLERAObject, WebMenu)
        objWebMenu.MenuText = txtMenuText.Text
        objWebMenu.Sequence = CInt(txtSequence.Value)
        objWebMenu.Link = txtLink.Text
        objWebMenu.NewWindow = chkNewWindow.Checked
        objWebMenu.AuthenticatedOnly = chkAuthenticatedOnly.Checked
        ' Assumes the grid's DataSource is still the DataView assigned in FillForm; the Edited
        ' column set in the grid travels back with it.
        objWebMenu.Translations = CType(dgvTranslations.DataSource, DataView)
        ' With no parent chosen, fixed system IDs map to fixed parents. MenuID -30 appears in both
        ' lists, but the first branch matches first, so it gets -3. Any other ID falls through to
        ' 0.
        If cboParentMenu.CheckValueSelected() = Common.Constants.EMSIDNothing Then
            'Check if it is a user menu from the webapp
            If objWebMenu.MenuID = -48 Or objWebMenu.MenuID = -30 _
                Or objWebMenu.MenuID = -20 Or objWebMenu.MenuID = -13 _
                Or objWebMenu.MenuID = -11 Then
                objWebMenu.ParentID = -3 'Set the parent as a user menu option
            ElseIf objWebMenu.MenuID = -23 Or objWebMenu.MenuID = -22 _
                Or objWebMenu.MenuID = -30 Or objWebMenu.MenuID = -5 Then
                objWebMenu.ParentID = -1
            Else
                objWebMenu.ParentID = 0
            End If
        Else
            objWebMenu.ParentID = CInt(cboParentMenu.CheckValueSelected())
        End If
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        Dim objWebMenus As DataView
        Dim objWebMenu As WebMenu

        Call MyBase.SetFieldDataSources()

        'Only populate with Parent=0 and itself
        objWebMenus = List.WebMenus(False, True)
        objWebMenu = CType(TELLERAObject, WebMenu)
        If objWebMenu.MenuID = 0 Then
            'if it is a new menu
            If objWebMenus.RowFilter = String.Empty Then
                objWebMenus.RowFilter = "(ParentID Is Null OR ID = 0 OR ParentID = 0)"
            Else
                objWebMenus.RowFilter &= " AND (ParentID Is Null OR ID = 0 OR ParentID = 0)"
            End If
        Else
            'Only populate with Parent=Root node and itself
            If objWebMenus.RowFilter = String.Empty Then
                ' An existing menu is removed from its own parent list; for MenuID 7 the filter
                ' becomes "ID <> 7 AND (ParentID Is Null OR ID = 0 OR ParentID = 0)".
                objWebMenus.RowFilter = "ID <> " & objWebMenu.MenuID & " AND (ParentID Is Null OR ID = 0 OR ParentID = 0)"
            Else
                objWebMenus.RowFilter &= " AND ID <> " & objWebMenu.MenuID & " AND (ParentID Is Null OR ID = 0 OR ParentID = 0)"
            End If
        End If
        cboParentMenu.DataSource = objWebMenus

    End Sub

    Private Sub ShowHideFields()
        Dim objWebMenu As WebMenu

        objWebMenu = CType(TELLERAObject, WebMenu)

        ' Negative IDs are fixed menus: their parent and text cannot be changed here.
        If objWebMenu.MenuID < 0 Then
            chkAuthenticatedOnly.Visible = False
            cboParentMenu.Visible = False
            lblParent.Visible = False
            txtMenuText.Enabled = False

            ' Only MenuID -10 and -11 keep an editable link; this overrides anything FillForm set
            ' earlier.
            If objWebMenu.MenuID = -10 OrElse objWebMenu.MenuID = -11 Then
                txtLink.Enabled = True
            Else
                txtLink.Enabled = False
            End If

            ' MenuID -34 is the only fixed menu that shows sequence, new-window and
            ' authenticated-only options.
            If objWebMenu.MenuID = -34 Then
                txtSequence.Visible = True
                lblSequence.Visible = True
                chkNewWindow.Visible = True
                chkAuthenticatedOnly.Visible = True
            Else
                txtSequence.Visible = False
                lblSequence.Visible = False
                chkNewWindow.Visible = False
                chkAuthenticatedOnly.Visible = False
            End If
        Else
            chkNewWindow.Visible = True
            cboParentMenu.Visible = True
            txtSequence.Visible = True
            ' The authenticated-only option is shown only when TELLERASettings.WebUserLimit is
            ' above zero.
            If TELLERASettings.WebUserLimit > 0 Then chkAuthenticatedOnly.Visible = True Else chkAuthenticatedOnly.Visible = False
        End If


    End Sub

#End Region

End Class
