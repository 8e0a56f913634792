''' <summary>
''' A menu drawn as a child control of a form, not as a modal popup, so the form keeps working while
''' it is open. Each visible source item becomes one stacked row.
''' </summary>
Public Class ContextMenuNonModal

    Private frmMDIForm As System.Windows.Forms.Form
    Private mnuSourceMenuItem As MenuItem
    Private ctxItems As System.Windows.Forms.Menu.MenuItemCollection

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Polls every 50 ms after Hide(False). The menu closes only when no row is hovered and the
    ''' source item is back at the plain Control colour.
    ''' </summary>
    Private Sub timHide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timHide.Tick
        Try
            Dim itmItem As ContextMenuItemNonModal
            For Each itmItem In pnlMenu.Controls 'Don't close when a submenu is open
                If itmItem.MenuItemSelected Then Exit Sub
            Next
            If mnuSourceMenuItem.BackColor.ToString = SystemColors.Control.ToString Then
                Call HideMenu()
                timHide.Enabled = False
            End If
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    Public Sub New(ByRef mnuMenuItem As MenuItem, ByRef ctxMenuItems As System.Windows.Forms.Menu.MenuItemCollection)
        InitializeComponent()
        mnuSourceMenuItem = mnuMenuItem
        ctxItems = ctxMenuItems
        SetContextMenu()
    End Sub

    Public Overloads Sub Hide()
        Call Hide(False)
    End Sub

    ''' <summary>
    ''' False defers closing to the timer, so moving the pointer from the source item onto the menu
    ''' does not close it.
    ''' </summary>
    Public Overloads Sub Hide(ByVal blnImmediately As Boolean)
        If blnImmediately Then
            Call HideMenu()
        Else
            timHide.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as a shown row's text or visibility differs from its MenuItem. If every
    ''' row matches, the function returns whether the number of visible source items differs from
    ''' the number of rows.
    ''' </summary>
    Private Function MenuChanged() As Boolean
        Dim ctxMenuItem As ContextMenuItemNonModal
        For Each ctxMenuItem In pnlMenu.Controls
            If (ctxMenuItem.Text <> ctxMenuItem.MenuItem.Text) OrElse _
            (ctxMenuItem.Visible <> ctxMenuItem.MenuItem.Visible) Then
                Return True
            End If
        Next
        If ctxItems Is Nothing Then Return False
        Dim mnuItem As System.Windows.Forms.MenuItem
        Dim intVisible As Integer
        For Each mnuItem In ctxItems
            If mnuItem.Visible Then intVisible += 1
        Next
        Return intVisible <> pnlMenu.Controls.Count
    End Function

    ''' <summary>
    ''' Removes the menu from the form as well as hiding it, so a later Show can add it again.
    ''' </summary>
    Private Sub HideMenu()
        Try
            Me.Visible = False
            If frmMDIForm IsNot Nothing AndAlso frmMDIForm.Controls.Contains(Me) Then
                frmMDIForm.Controls.Remove(Me)
            End If
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are docked Top and each new one is brought to front, which keeps them in collection
    ''' order. Width is the widest row and height is the sum of row heights, each plus the inset of
    ''' the inner panel. With no visible items the menu is only the inset in size.
    ''' </summary>
    Private Sub SetContextMenu()
        Try
            Dim itmItem As ContextMenuItemNonModal
            Dim intCurrentWidth As Integer
            Dim intWidth As Integer
            Dim mnuItem As System.Windows.Forms.MenuItem
            Do While pnlMenu.Controls.Count > 0
                pnlMenu.Controls(0).Dispose()
            Loop
            For Each mnuItem In ctxItems
                If mnuItem.Visible Then
                    itmItem = New ContextMenuItemNonModal(mnuItem)
                    itmItem.SetSourceMenuItem(mnuSourceMenuItem)
                    pnlMenu.Controls.Add(itmItem)
                    If itmItem.Width > intWidth Then intWidth = itmItem.Width
                    itmItem.Dock = DockStyle.Top
                    itmItem.BringToFront()
                    intCurrentWidth += itmItem.Height
                End If
            Next
            Dim intInsetWidth As Integer = Me.Width - pnlMenu.Width
            Dim intInsetHeight As Integer = Me.Height - pnlMenu.Height
            Me.Width = intWidth + intInsetWidth
            Me.Height = intCurrentWidth + intInsetHeight
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    ''' <summary>
    ''' X and Y are in the form's client coordinates. Without a form, nothing is shown. Rows are
    ''' rebuilt only when the source items have changed.
    ''' </summary>
    Public Overloads Sub Show(ByVal frmMDI As System.Windows.Forms.Form, ByVal intX As Integer, ByVal intY As Integer)

        Try
            If frmMDI Is Nothing Then Exit Sub
            If MenuChanged() Then SetContextMenu()
            Me.Left = intX
            Me.Top = intY
            frmMDIForm = frmMDI
            frmMDIForm.Controls.Add(Me)
            Me.BringToFront()
            Me.Visible = True
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

End Class
