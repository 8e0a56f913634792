' Wraps an inner label and button as one menu-bar entry that highlights on hover and opens the
' control's ContextMenu or ContextMenuStrip below itself. A click runs through a reentrancy guard
' and a timer-driven pause that shows a pressed look before the menu opens and Click is raised.
' With ShowMenuOnMouseMove set, a ContextMenuNonModal popup built in LoadMenu is shown on hover
' and hidden on leave instead of the modal menu. Highlighting is exclusive: HighlightLabel first
' calls TurnHighlightOff on sibling MenuItems in the parent form and its panels.
Imports TELLERA.Common.Globals

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class MenuItem
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with Me as sender, so listeners see this control rather than the inner label or
    ''' button.
    ''' </summary>
    Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    ''' <summary>
    ''' Set by tmrClick_Tick; ends the wait loop in btnMenuItem_Click.
    ''' </summary>
    Dim blnResumeClick As Boolean
    ''' <summary>
    ''' True while a menu is being shown; lblMenuItem_MouseLeave skips its first ResetLabel while it
    ''' is set.
    ''' </summary>
    Dim blnShowMenu As Boolean
    Dim blnShowMenuOnMouseMove As Boolean
    ''' <summary>
    ''' Reentrancy guard for btnMenuItem_Click, cleared by tmrClicked_Tick.
    ''' </summary>
    Dim blnClicked As Boolean
    ''' <summary>
    ''' Stays Nothing unless LoadMenu ran with ShowMenuOnMouseMove set and a ContextMenu present.
    ''' </summary>
    Dim objContextMenuNonModal As ContextMenuNonModal
    Dim intMenuAlignment As MenuAlign
    ''' <summary>
    ''' Every alias equals Left or Right, so ShowContextMenu's two tests cover all names.
    ''' </summary>
    Enum MenuAlign
        Left
        Right
        ' Names the other parts' forms use for these values.
        [LeftBW] = Left
        [Top] = Left
        [Vertical] = Left
        [Center] = Left
        [TopRight] = Right
    End Enum

#Region " Properties "
    Public Property Text() As String
        Get
            Return lblMenuItem.Text
        End Get
        Set(ByVal Value As String)
            ' Set the text
            lblMenuItem.Text = Value
            btnMenuItem.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as Text.
    ''' </summary>
    Public Property MenuText() As String
        Get
            Return lblMenuItem.Text
        End Get
        Set(ByVal Value As String)
            ' Set the text
            lblMenuItem.Text = Value
            btnMenuItem.Text = Value
        End Set
    End Property

    Public Property MenuAlignment() As MenuAlign
        Get
            MenuAlignment = intMenuAlignment
        End Get
        Set(ByVal Value As MenuAlign)
            intMenuAlignment = Value
        End Set
    End Property

    Public Property TextAlign() As System.Drawing.ContentAlignment
        Get
            Return lblMenuItem.TextAlign
        End Get
        Set(ByVal Value As System.Drawing.ContentAlignment)
            lblMenuItem.TextAlign = Value
            btnMenuItem.TextAlign = Value
        End Set
    End Property

    Public Property ShowMenuOnMouseMove() As Boolean
        Get
            Return blnShowMenuOnMouseMove
        End Get
        Set(ByVal Value As Boolean)
            blnShowMenuOnMouseMove = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the label shows the image; the button is left unchanged.
    ''' </summary>
    Public Property Image() As System.Drawing.Image
        Get
            Return lblMenuItem.Image
        End Get
        Set(ByVal Value As System.Drawing.Image)
            lblMenuItem.Image = Value
        End Set
    End Property

    Public Property ImageAlign() As System.Drawing.ContentAlignment
        Get
            Return lblMenuItem.ImageAlign
        End Get
        Set(ByVal Value As System.Drawing.ContentAlignment)
            lblMenuItem.ImageAlign = Value
        End Set
    End Property

    Public ReadOnly Property Button() As Button
        Get
            Button = btnMenuItem
        End Get
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Handles both MouseEnter and MouseHover; an exception from a missing ParentForm goes to
    ''' ErrorHandler.
    ''' </summary>
    Private Sub lblMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMenuItem.MouseEnter, lblMenuItem.MouseHover
        Try
            ' If in an MDI parent then only process if active child window
            If Not ParentForm.MdiParent Is Nothing AndAlso _
                ParentForm IsNot ParentForm.MdiParent.ActiveMdiChild Then Return

            HighlightLabel()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMenuItem.MouseLeave
        Try
            ' Keeps the highlight while a menu is open.
            If Not blnShowMenu Then ResetLabel()
            ' In hover mode leaving the label always clears the highlight and hides the non-modal
            ' popup.
            If blnShowMenuOnMouseMove Then
                ResetLabel()
                HideContextMenu()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one has no Try block.
    ''' </summary>
    Private Sub lblMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMenuItem.MouseMove
        ' If in an MDI parent then only process if active child window
        If Me.ParentForm.MdiParent Is Nothing OrElse _
            Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then

            If blnShowMenuOnMouseMove Then ShowContextMenu()

            ' Compares colour strings so repeated moves over an already highlighted label skip
            ' HighlightLabel's loop over the form.
            If sender.BackColor.ToString() <> SystemColors.Highlight.ToString Then HighlightLabel()
        End If
    End Sub

    Private Sub btnMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMenuItem.Click, btnMenuItem.Click
        Try
            ' A click arriving while blnClicked is still True does nothing but enable tmrClicked.
            If blnClicked = False Then
                blnClicked = True
                If TypeOf Me.Parent Is Form Then
                    ' If in an MDI parent then only process if active child window and no combo drop down active
                    If Not CType(Me.Parent, Form).MdiParent Is Nothing AndAlso _
                        CType(Me.Parent, Form).MdiParent.ActiveMdiChild IsNot CType(Me.Parent, Form) OrElse _
                        TypeOf CType(Me.Parent, Form).ActiveControl Is MenuComboBox AndAlso _
                        CType(CType(Me.Parent, Form).ActiveControl, MenuComboBox).DroppedDown Then
                        ' Starts the timer that clears blnClicked, so later clicks are not
                        ' blocked.
                        tmrClicked.Enabled = True
                        Exit Sub
                    End If
                End If
                ' Shows a pressed look until tmrClick fires.
                lblMenuItem.BackColor = SystemColors.Control
                tmrClick.Enabled = True

                ' Pumps messages until tmrClick_Tick sets blnResumeClick, so the pause lasts about
                ' one tmrClick interval while the UI stays responsive.
                While Not blnResumeClick
                    System.Windows.Forms.Application.DoEvents()
                End While

                tmrClick.Enabled = False
                ' Resets the flag for the next click.
                blnResumeClick = False
                ' This code deals with when a mouse button is held down longer than our wait period
                If Control.MouseButtons = MouseButtons.None Then
                    ResetLabel()
                End If

                ' In hover mode the popup is hidden and then shown again by ShowContextMenu;
                ' blnShowMenu stays True afterwards.
                If blnShowMenuOnMouseMove Then
                    ' objContextMenuNonModal exists only once LoadMenu has created it.
                    If objContextMenuNonModal IsNot Nothing Then objContextMenuNonModal.Hide(True)
                    blnShowMenu = True
                End If
                ShowContextMenu()
                RaiseEvent Click(Me, e)
            End If
            ' Also runs after a completed click, so blnClicked clears on the next tmrClicked tick.
            tmrClicked.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrClick_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClick.Tick
        Try
            blnResumeClick = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Attached by LoadMenu to each top-level item of ContextMenu, so choosing one closes the
    ''' non-modal popup.
    ''' </summary>
    Private Sub mnuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        objContextMenuNonModal.Hide(True)
    End Sub

    Private Sub btnMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMenuItem.MouseDown, btnMenuItem.MouseDown

        ' In the default mode the menu opens on mouse down; btnMenuItem_Click calls
        ' ShowContextMenu again afterwards.
        If Not blnShowMenuOnMouseMove Then Me.ShowContextMenu()

        RaiseEvent MouseDown(Me, e)

    End Sub

    Private Sub MenuItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Properties set by the designer are in place by Load, so ShowMenuOnMouseMove decides here
        ' whether the popup is built.
        LoadMenu()
    End Sub

    Private Sub tmrClicked_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClicked.Tick
        Try
            ' Processes pending messages before clearing the guard.
            System.Windows.Forms.Application.DoEvents()
            tmrClicked.Enabled = False
            blnClicked = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub MenuItem_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FontChanged
        Try
            ' Only the label follows the control's font.
            lblMenuItem.Font = Font
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Public Sub HideContextMenu()
        Try
            If objContextMenuNonModal IsNot Nothing Then
                objContextMenuNonModal.Hide()
            End If
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    Private Sub HighlightLabel()
        Try
            Dim ctl, ctlGroup As Control

            ' Only direct children of the parent form and children of its Panels are searched;
            ' type names must match exactly, so subclasses are not reset.
            For Each ctl In ParentForm.Controls
                If ctl.GetType.FullName = "System.Windows.Forms.Panel" Then
                    For Each ctlGroup In ctl.Controls
                        If ctlGroup.GetType.FullName = "TELLERA.Common.Controls.MenuItem" Then
                            CType(ctlGroup, TELLERA.Common.Controls.MenuItem).TurnHighlightOff()
                        End If
                    Next
                End If
                If ctl.GetType.FullName = "TELLERA.Common.Controls.MenuItem" Then
                    CType(ctl, TELLERA.Common.Controls.MenuItem).TurnHighlightOff()
                End If
            Next
            ' Runs after the loop, which may include this control's own TurnHighlightOff, so the
            ' highlight set here is the one that remains.
            lblMenuItem.BackColor = SystemColors.Highlight
            lblMenuItem.ForeColor = SystemColors.HighlightText
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub LoadMenu()
        Try
            ' Does nothing unless hover mode is on and ContextMenu is set, leaving
            ' objContextMenuNonModal Nothing.
            If blnShowMenuOnMouseMove Then
                If Me.ContextMenu IsNot Nothing Then
                    ' Only top-level items get the handler; nested submenu items do not.
                    For Each mnuItem As System.Windows.Forms.MenuItem In Me.ContextMenu.MenuItems
                        AddHandler mnuItem.Click, New EventHandler(AddressOf mnuItem_Click)
                    Next
                    ' This runs on Load, or on first show if the popup was not created then;
                    ' later ContextMenu changes are not picked up.
                    objContextMenuNonModal = New ContextMenuNonModal(Me, Me.ContextMenu.MenuItems)
                    objContextMenuNonModal.Visible = False
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ResetLabel()
        Try
            ' Restores the control's own colours, not fixed system colours.
            lblMenuItem.BackColor = BackColor
            lblMenuItem.ForeColor = ForeColor
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Sub ShowContextMenu()
        Try
            Dim pntMenuLoc As Point

            If Me.ContextMenu IsNot Nothing Then

                If blnShowMenuOnMouseMove Then
                    ' Builds the popup on first use if Load did not.
                    If objContextMenuNonModal Is Nothing Then LoadMenu()
                    ' Check if already visible
                    If Not objContextMenuNonModal.Visible Then
                        ' Left alignment puts the popup's left edge at the label's left edge; the
                        ' Y value is the label's Top minus (cursor height - 5), e.g. Top 0 with a
                        ' 32-pixel cursor gives -27.
                        If intMenuAlignment = MenuAlign.Left Then
                            pntMenuLoc = Me.PointToScreen(New Point(lblMenuItem.Left, lblMenuItem.Top - (Me.Cursor.Size.Height - 5)))
                        End If

                        ' Right alignment lines up the right edges: Left 0, popup width 150 and
                        ' label width 100 give X = 0 - (150 - 100) = -50.
                        If intMenuAlignment = MenuAlign.Right Then
                            pntMenuLoc = Me.PointToScreen(New Point(lblMenuItem.Left - (objContextMenuNonModal.Width - lblMenuItem.Width), lblMenuItem.Top - (Me.Cursor.Size.Height - 5)))
                        End If

                        ' The owner passed is the MDI parent, which is Nothing when the form is
                        ' not an MDI child.
                        objContextMenuNonModal.Show(Me.ParentForm.MdiParent, pntMenuLoc.X, pntMenuLoc.Y)
                    End If
                Else
                    ' blnShowMenu is True for the duration of the Show call, so MouseLeave leaves
                    ' the highlight in place.
                    blnShowMenu = True
                    HighlightLabel()
                    Me.ContextMenu.Show(Me, New Point(lblMenuItem.Left, lblMenuItem.Top + lblMenuItem.Height))
                    blnShowMenu = False
                    ResetLabel()
                End If
            ElseIf Me.ContextMenuStrip IsNot Nothing Then
                blnShowMenu = True
                HighlightLabel()
                Me.ContextMenuStrip.Show(Me, New Point(lblMenuItem.Left, lblMenuItem.Top + lblMenuItem.Height))
                blnShowMenu = False
                ResetLabel()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub TurnHightlightOn()
        Try
            ' Detaches the leave handler before highlighting; HighlightLabel then calls
            ' TurnHighlightOff on each MenuItem it finds, which reattaches it on those items.
            RemoveHandler lblMenuItem.MouseLeave, AddressOf lblMenuItem_MouseLeave
            HighlightLabel()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub TurnHighlightOff()
        Try
            ResetLabel()
            ' Removing before adding keeps at most one subscription; RemoveHandler on a handler
            ' that is not attached has no effect.
            RemoveHandler lblMenuItem.MouseLeave, AddressOf lblMenuItem_MouseLeave
            AddHandler lblMenuItem.MouseLeave, AddressOf lblMenuItem_MouseLeave
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
