' Builds a navigator that mirrors the parent form's main menu strip: top-level menus and their
' submenus become a two-level tree, and the leaf commands under the selected node become rows in a
' list view. Selecting a tree node runs ResetList, which records the selected menu names in
' strParentMenu and strMenu and then calls FillList to rebuild the rows from the same menu strip.
' Double-click or Enter calls OpenProcess, which uses those stored names and the selected row to
' find the matching menu item and perform its click. Other forms can set RefreshOnActivate to make
' the list rebuild once, the next time this form is activated.
Imports TELLERA.Common.Globals

Public Class frmMain

    ''' <summary>
    ''' Indexes into the image lists shared by the tree and the list view; FillTree uses the literal
    ''' values 0 and 1, which match FolderClosed and FolderOpen.
    ''' </summary>
    Public Enum Images
        FolderClosed = 0
        FolderOpen = 1
        Form = 2
        FormDisabled = 3
        Report = 4
        ReportDisabled = 5
    End Enum

#Region " Class Variables "

    ''' <summary>
    ''' strParentMenu holds the top-level menu text without ampersands, and strMenu holds the
    ''' submenu text; both are set by ResetList and read by FillList and OpenProcess.
    ''' </summary>
    Dim strParentMenu As String
    Dim strMenu As String
    Dim blnRefreshOnActivate As Boolean

#End Region

#Region " Properties "
    ''' <summary>
    ''' Write-only, so another form can request a single refresh; frmMain_Activated consumes and
    ''' clears the flag.
    ''' </summary>
    Public WriteOnly Property RefreshOnActivate() As Boolean
        Set(ByVal Value As Boolean)
            blnRefreshOnActivate = Value
        End Set
    End Property
#End Region

#Region " Event Procedures "

    Private Sub treMain_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treMain.AfterSelect
        ResetList(e.Node)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            FillTree()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lvwMain_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwMain.DoubleClick
        OpenProcess()
    End Sub

    ''' <summary>
    ''' One handler serves the form and both controls. For users whose Type is 1, Ctrl+Shift+R opens
    ''' recovery with a password prompt. Because the first test ignores Alt, Ctrl+Shift+Alt+R also
    ''' takes that branch, while Ctrl+Shift+Alt+K opens recovery without a prompt.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, treMain.KeyDown, lvwMain.KeyDown

        If Variables.TELLERAUser.Type = 1 Then
            If e.Shift = True AndAlso e.Control = True AndAlso e.KeyCode = Windows.Forms.Keys.R Then
                Call OpenRecovery(True)
            ElseIf e.Shift = True AndAlso e.Control = True AndAlso e.Alt = True AndAlso e.KeyCode = Windows.Forms.Keys.K Then
                Call OpenRecovery(False)
            End If
        End If

        ' Enter only opens something when a row is selected; OpenProcess reads only the first
        ' selected row.
        If e.KeyCode = Windows.Forms.Keys.Enter AndAlso lvwMain.SelectedItems.Count <> 0 Then
            OpenProcess()
        End If

    End Sub

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If blnRefreshOnActivate Then

                ' The flag is cleared before the rebuild, so one request causes exactly one
                ' refresh, even if ResetList fails.
                blnRefreshOnActivate = False

                If treMain.SelectedNode IsNot Nothing Then
                    ResetList()
                End If

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Generic Procedures "

    ''' <summary>
    ''' Overload used when no event node is available; the caller must make sure a node is selected,
    ''' because the other overload reads treNode.Parent.
    ''' </summary>
    Private Sub ResetList()
        ResetList(treMain.SelectedNode)
    End Sub
    ''' <summary>
    ''' Clear removes the columns as well as the items, so the column layout can change between root
    ''' and child nodes.
    ''' </summary>
    Private Sub ResetList(ByVal treNode As TreeNode)
        Try

            lvwMain.Clear()

            ' A root node shows every command under that top-level menu, with an extra Grouping
            ' column naming the submenu each row came from. strMenu keeps its previous value in
            ' this case, and OpenProcess later overwrites it from the clicked row.
            If treNode.Parent Is Nothing Then
                lvwMain.Columns.Add("Grouping", 10, HorizontalAlignment.Left)
                lvwMain.Columns.Add("Description", 10, HorizontalAlignment.Left)

                strParentMenu = treNode.Text
            Else
                lvwMain.Columns.Add("Description", 10, HorizontalAlignment.Left)
                strParentMenu = treNode.Parent.Text
                strMenu = treNode.Text
            End If

            FillList(treNode.Parent Is Nothing)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the parent form's menu strip to find the top-level menu named strParentMenu. With
    ''' blnShowGrouping it lists the commands of every submenu; otherwise it lists only the commands
    ''' of the submenu named strMenu. A submenu with no children is itself one row. For example,
    ''' with top "Reports" and a leaf "Print", the grouped row reads "Print | Print". A child
    ''' "Sales" under "Queries" gives "Queries | Sales".
    ''' </summary>
    Private Sub FillList(ByVal blnShowGrouping As Boolean)

        Const MNUSTR As String = "&"

        Dim objLVI As ListViewItem
        Dim objTSItem As ToolStripItem = Nothing
        Dim objTSItem2 As ToolStripItem = Nothing
        Dim objMenuItem As TELLERA.Common.Controls.TELLERAMenuItem = Nothing

        Dim blnTagLoadingResources As Boolean
        Dim blnTagLoadingReports As Boolean


        Try

            ' The menu is reached through ParentForm here but through MdiParent below, so both
            ' must resolve to an frmBase.
            For Each objTSItem In CType(ParentForm, frmBase).mnuMain.Items

                If Replace(objTSItem.Text, MNUSTR, "") = strParentMenu Then
                    'loop thru submenu
                    For Each objTSItem2 In CType(objTSItem, ToolStripMenuItem).DropDownItems

                        ' In grouped mode every submenu passes this test; in single mode only the
                        ' one matching strMenu does, and the Exit For further down stops after it.
                        If Replace(objTSItem2.Text, MNUSTR, "") = strMenu OrElse blnShowGrouping Then


                            If CType(objTSItem2, ToolStripMenuItem).DropDownItems.Count = 0 Then

                                If blnShowGrouping Then
                                    objLVI = New ListViewItem(Replace(objTSItem2.Text, MNUSTR, ""))
                                    objLVI.SubItems.Add(Replace(objTSItem2.Text, MNUSTR, ""))
                                    objLVI.ForeColor = Variables.NavigatorDisabledTreeNodeColor
                                    objLVI.UseItemStyleForSubItems = False
                                Else
                                    objLVI = New ListViewItem(Replace(objTSItem2.Text, MNUSTR, ""))
                                End If

                                ' These comparisons keep the ampersand, so only a top-level or
                                ' submenu caption of exactly "&Reports" gets the report icons.
                                ' Disabled items get a dimmed colour and a disabled icon, and
                                ' OpenProcess refuses to open them.
                                If objTSItem.Text = "&Reports" OrElse objTSItem2.Text = "&Reports" Then
                                    If objTSItem2.Enabled Then
                                        objLVI.ImageIndex = Images.Report
                                    Else
                                        objLVI.ForeColor = SystemColors.ControlDark
                                        objLVI.UseItemStyleForSubItems = True
                                        objLVI.ImageIndex = Images.ReportDisabled
                                    End If
                                Else
                                    If objTSItem2.Enabled Then
                                        objLVI.ImageIndex = Images.Form
                                    Else
                                        objLVI.ForeColor = SystemColors.ControlDark
                                        objLVI.UseItemStyleForSubItems = True
                                        objLVI.ImageIndex = Images.FormDisabled
                                    End If
                                End If

                                lvwMain.Items.Add(objLVI)
                            Else
                                'loop thru submenu
                                For Each objMenuItem In CType(objTSItem2, ToolStripMenuItem).DropDownItems

                                    If blnShowGrouping Then
                                        objLVI = New ListViewItem(Replace(objTSItem2.Text, MNUSTR, ""))
                                        objLVI.SubItems.Add(Replace(CType(objMenuItem, ToolStripItem).Text, MNUSTR, ""))
                                        objLVI.ForeColor = Variables.NavigatorDisabledTreeNodeColor
                                        objLVI.UseItemStyleForSubItems = False
                                    Else
                                        objLVI = New ListViewItem(Replace(CType(objMenuItem, ToolStripItem).Text, MNUSTR, ""))
                                    End If

                                    If objTSItem.Text = "&Reports" OrElse objTSItem2.Text = "&Reports" Then
                                        If CType(objMenuItem, ToolStripMenuItem).Enabled Then
                                            objLVI.ImageIndex = Images.Report
                                        Else
                                            objLVI.ForeColor = SystemColors.ControlDark
                                            objLVI.UseItemStyleForSubItems = True
                                            objLVI.ImageIndex = Images.ReportDisabled
                                        End If
                                    Else
                                        If CType(objMenuItem, ToolStripMenuItem).Enabled Then
                                            objLVI.ImageIndex = Images.Form
                                        Else
                                            objLVI.ForeColor = SystemColors.ControlDark
                                            objLVI.UseItemStyleForSubItems = True
                                            objLVI.ImageIndex = Images.FormDisabled
                                        End If
                                    End If

                                    lvwMain.Items.Add(objLVI)
                                    ' A "&Loading..." child under a "Queries" submenu or a
                                    ' "&Reports" menu sets one flag, and one under "Resources"
                                    ' sets the other; the flags trigger a reload below.
                                    If CType(objMenuItem, ToolStripItem).Text = "&Loading..." Then
                                        If Replace(objTSItem2.Text, MNUSTR, "") = "Queries" OrElse objTSItem.Text = "&Reports" Then
                                            blnTagLoadingReports = True
                                        ElseIf Replace(objTSItem2.Text, MNUSTR, "") = "Resources" Then
                                            blnTagLoadingResources = True
                                        End If

                                    End If
                                Next
                            End If

                            If Not blnShowGrouping Then
                                Exit For
                            End If
                        End If


                    Next
                    ' Only the first top-level menu whose text matches strParentMenu is used.
                    Exit For
                End If
            Next

            ' Columns are created 10 pixels wide and sized to their headers here, after all rows
            ' exist.
            lvwMain.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)


            ' Asks the MDI parent to rebuild its categories or queries, then rebuilds this list
            ' from the updated menu. Resources take precedence when both flags are set.
            If blnTagLoadingResources Then
                CType(MdiParent, frmBase).ResetCategories()
                ResetList()
            ElseIf blnTagLoadingReports Then
                CType(MdiParent, frmBase).ResetQueries()
                ResetList()
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            objLVI = Nothing
            If objTSItem IsNot Nothing Then objTSItem = Nothing
            If objTSItem2 IsNot Nothing Then objTSItem2 = Nothing
            If objMenuItem IsNot Nothing Then objMenuItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Adds only two tree levels, the top menus and their direct submenus. File, Window, Help and
    ''' Settings are skipped by comparing their exact captions, ampersands included.
    ''' </summary>
    Private Sub FillTree()
        ' new menuing system
        Try
            Dim objTSMItem As ToolStripItem
            Dim objTSItem As ToolStripItem
            Dim objTreeNode As TreeNode

            For Each objTSMItem In CType(ParentForm, frmBase).mnuMain.Items

                If objTSMItem.Text <> "&File" AndAlso _
                    objTSMItem.Text <> "&Window" AndAlso _
                    objTSMItem.Text <> "&Help" AndAlso _
                    objTSMItem.Text <> "&Settings" Then

                    objTreeNode = treMain.Nodes.Add(Replace(objTSMItem.Text, "&", ""))
                    objTreeNode.ImageIndex = 0
                    objTreeNode.SelectedImageIndex = 1

                    For Each objTSItem In CType(objTSMItem, ToolStripMenuItem).DropDownItems
                        With objTreeNode.Nodes.Add(Replace(objTSItem.Text, "&", ""))
                            .ImageIndex = 0
                            .SelectedImageIndex = 1
                        End With
                    Next

                End If

            Next objTSMItem

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the first selected row, or none, in which case strMenuWithoutGrouping stays empty. It
    ''' then searches the menu for the matching item and clicks it. A disabled row, recognised by
    ''' its icon index, ends the method without action.
    ''' </summary>
    Private Sub OpenProcess()

        Dim lvi As ListViewItem
        Dim strMenuWithoutGrouping As String
        Dim objTSMItem As ToolStripItem
        Dim objTSMItem2 As ToolStripItem
        Dim objMenuItem As TELLERA.Common.Controls.TELLERAMenuItem

        Try

            strMenuWithoutGrouping = String.Empty

            For Each lvi In lvwMain.SelectedItems
                If lvi.ImageIndex = Images.FormDisabled OrElse lvi.ImageIndex = Images.ReportDisabled Then Exit Sub
                ' In grouped mode the first column holds the submenu name, so it replaces strMenu,
                ' and the command name comes from the second column.
                If lvwMain.Columns(0).Text = "Grouping" Then
                    strMenu = lvi.Text
                    strMenuWithoutGrouping = lvi.SubItems(1).Text
                Else
                    strMenuWithoutGrouping = lvi.Text
                End If
                Exit For
            Next lvi

            For Each objTSMItem In CType(ParentForm, frmBase).mnuMain.Items

                If Replace(objTSMItem.Text, "&", "") = strParentMenu Then
                    ' list thru submenu

                    For Each objTSMItem2 In CType(objTSMItem, ToolStripMenuItem).DropDownItems

                        ' A leaf submenu whose caption equals the row text is clicked directly.
                        ' This covers grouped leaf rows, whose two columns are identical.
                        If Replace(objTSMItem2.Text, "&", "") = strMenuWithoutGrouping AndAlso CType(objTSMItem2, ToolStripMenuItem).DropDownItems.Count = 0 Then
                            objTSMItem2.PerformClick()
                            Exit For
                        End If
                        ' Otherwise the submenu named by strMenu, or by the row text, is searched
                        ' for a child with the row text; the search stops at that submenu whether
                        ' or not a child matched.
                        If Replace(objTSMItem2.Text, "&", "") = strMenu OrElse Replace(objTSMItem2.Text, "&", "") = strMenuWithoutGrouping Then
                            For Each objMenuItem In CType(objTSMItem2, ToolStripMenuItem).DropDownItems
                                If Replace(objMenuItem.Text, "&", "") = strMenuWithoutGrouping Then
                                    objMenuItem.PerformClick()
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If

                    Next
                    Exit For
                End If
            Next

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Recovery is delegated to the MDI parent, which must derive from BaseForm; any failure,
    ''' including a failed cast, goes to ErrorHandler.
    ''' </summary>
    Private Sub OpenRecovery(ByVal blnPromptForPassword As Boolean)
        Try
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).OpenRecovery(blnPromptForPassword)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region


End Class
