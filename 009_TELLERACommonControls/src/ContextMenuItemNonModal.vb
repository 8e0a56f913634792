''' <summary>
''' One row of the non-modal context menu, built from image, text and arrow labels and mirroring a
''' single MenuItem. Clicking any part forwards to the MenuItem's PerformClick, while hovering
''' highlights the row and sets MenuItemSelected, which ContextMenuNonModal's hide timer reads to
''' keep the menu open. A "-" caption is laid out as a thin separator line, and an item with
''' children gets its own nested ContextMenuNonModal and arrow text. The owning menu calls
''' SetSourceMenuItem right after constructing each row.
''' </summary>
Friend Class ContextMenuItemNonModal

	Private objContextMenu As ContextMenuNonModal
	Private objContextMenuItem As System.Windows.Forms.MenuItem
	Private blnMenuItemSelected As Boolean
	Private mnuSourceMenuItem As MenuItem

	Public Sub New()
		InitializeComponent()
	End Sub

	Friend ReadOnly Property MenuItemSelected() As Boolean
		Get
			Return blnMenuItemSelected
		End Get
	End Property

	Friend ReadOnly Property MenuItem() As System.Windows.Forms.MenuItem
		Get
			Return objContextMenuItem
		End Get
	End Property

	Friend ReadOnly Property Text() As String
		Get
			Return lblText.Text
		End Get
	End Property

	''' <summary>
	''' A row with a submenu has non-empty arrow text, so clicking the arrow does not fire the item
	''' itself. Colours are reset first so the row is not left highlighted after the click.
	''' </summary>
	Private Sub lbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblArrow.Click, lblImage.Click, lblText.Click, Me.Click
		If sender Is lblArrow AndAlso lblArrow.Text <> String.Empty Then
			Exit Sub
		End If
		SetColors(False)
		objContextMenuItem.PerformClick()
	End Sub

	Private Sub lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblArrow.MouseEnter, lblImage.MouseEnter, lblText.MouseEnter, Me.MouseEnter
		SetColors(True)
	End Sub

	Private Sub lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblArrow.MouseLeave, lblImage.MouseLeave, lblText.MouseLeave, Me.MouseLeave
		SetColors(False)
	End Sub

	Friend Sub New(ByRef mnuItem As System.Windows.Forms.MenuItem)
		InitializeComponent()
		objContextMenuItem = mnuItem
		lblText.Text = objContextMenuItem.Text
		lblArrow.Text = String.Empty
		' The autosized width is read before AutoSize is turned off, so the text keeps its natural
		' width while its height is matched to the image label.
		Dim intWidth As Integer = lblText.Width
		lblText.AutoSize = False
		lblText.Width = intWidth
		lblText.Height = lblImage.Height

        If lblText.Text = "-" Then
            lblImage.Width = 4
            lblImage.Height = 2
            ' The separator line sits at a sixth of the original height minus one, and then the
            ' row shrinks to a third of that height: with a height of 24, the line is at 3 and the
            ' row becomes 8 high.
            lblImage.Top = CInt(((Me.Height / 6) - 1))
            lblText.Left = lblImage.Left + lblImage.Width
            lblText.Height = 2
            lblText.BorderStyle = BorderStyle.Fixed3D
            lblText.Top = CInt(((Me.Height / 6) - 1))
            lblArrow.Width = 4
            lblArrow.Height = 2
            lblArrow.Top = CInt(((Me.Height / 6) - 1))
            Me.Height = Me.Height / 3
        End If
		Me.Width = (lblImage.Width + lblText.Width + lblArrow.Width)
		' Stretches the text label up to the arrow label's left edge, and the anchors then keep it
		' filling the row when the menu panel docks and resizes the row.
		lblText.Width += lblArrow.Left - (lblText.Left + lblText.Width)
		lblText.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top

        If objContextMenuItem.MenuItems.Count > 0 Then
            objContextMenu = New ContextMenuNonModal(mnuSourceMenuItem, objContextMenuItem.MenuItems)
            lblArrow.Text = "4"
        End If

    End Sub

    ''' <summary>
    ''' Separators are never painted highlighted, yet they still count as selected while hovered.
    ''' </summary>
    Private Sub SetColors(ByVal blnHighlight As Boolean)
        Try
            If blnHighlight Then
                If lblText.Text <> "-" Then
                    lblImage.BackColor = SystemColors.Highlight
                    lblImage.ForeColor = SystemColors.HighlightText
                    lblText.BackColor = SystemColors.Highlight
                    lblText.ForeColor = SystemColors.HighlightText
                    lblArrow.BackColor = SystemColors.Highlight
                    lblArrow.ForeColor = SystemColors.HighlightText
                End If
                blnMenuItemSelected = True
            Else
                lblImage.BackColor = SystemColors.Window
                lblImage.ForeColor = SystemColors.ControlText
                lblText.BackColor = SystemColors.Window
                lblText.ForeColor = SystemColors.ControlText
                lblArrow.BackColor = SystemColors.Window
                lblArrow.ForeColor = SystemColors.ControlText
                blnMenuItemSelected = False
            End If
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    Friend Sub SetSourceMenuItem(ByRef mnuItem As MenuItem)
        mnuSourceMenuItem = mnuItem
    End Sub

End Class
