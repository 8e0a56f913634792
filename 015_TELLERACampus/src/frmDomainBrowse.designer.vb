<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDomainBrowse
    Inherits Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDomainBrowse))
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuRooms = New System.Windows.Forms.MenuItem()
        Me.mnuSubjects = New System.Windows.Forms.MenuItem()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuRooms, Me.mnuSubjects})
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
        'mnuSubjects
        '
        Me.mnuSubjects.Index = 2
        Me.mnuSubjects.Text = "Subjects"
        '
        'frmDomainBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(336, 357)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmDomainBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus Domains"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRooms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSubjects As System.Windows.Forms.MenuItem
End Class
