<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKioskProfileBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRooms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTranslations As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMenuItems As System.Windows.Forms.MenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKioskProfileBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuRooms = New System.Windows.Forms.MenuItem()
        Me.mnuMenuItems = New System.Windows.Forms.MenuItem()
        Me.mnuTranslations = New System.Windows.Forms.MenuItem()
        Me.btnCopy = New TELLERA.Common.Controls.Button()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(376, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(376, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(376, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(376, 336)
        Me.btnClose.TabIndex = 9
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(376, 177)
        Me.gbShow.TabIndex = 8
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuRooms, Me.mnuMenuItems, Me.mnuTranslations})
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuRooms
        '
        Me.mnuRooms.Index = 1
        Me.mnuRooms.Text = "Rooms"
        '
        'mnuMenuItems
        '
        Me.mnuMenuItems.Index = 2
        Me.mnuMenuItems.Text = "Menu Items"
        '
        'mnuTranslations
        '
        Me.mnuTranslations.Index = 3
        Me.mnuTranslations.Text = "Translations"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.Location = New System.Drawing.Point(376, 112)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.Text = "C&opy"
        '
        'frmKioskProfileBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(456, 366)
        Me.Controls.Add(Me.btnCopy)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(464, 400)
        Me.Name = "frmKioskProfileBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Kiosk Profiles"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
End Class
