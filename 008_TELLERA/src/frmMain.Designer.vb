<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents treMain As System.Windows.Forms.TreeView
    Friend WithEvents lvwMain As TELLERA.Common.Controls.ListView

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.treMain = New System.Windows.Forms.TreeView()
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvwMain = New TELLERA.Common.Controls.ListView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.treMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 357)
        Me.Panel1.TabIndex = 0
        '
        'treMain
        '
        Me.treMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treMain.ImageIndex = 0
        Me.treMain.ImageList = Me.imgImages
        Me.treMain.Location = New System.Drawing.Point(0, 0)
        Me.treMain.Name = "treMain"
        Me.treMain.SelectedImageIndex = 0
        Me.treMain.Size = New System.Drawing.Size(200, 357)
        Me.treMain.TabIndex = 0
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "folderclosed16.gif")
        Me.imgImages.Images.SetKeyName(1, "folderopen16.gif")
        Me.imgImages.Images.SetKeyName(2, "form16.gif")
        Me.imgImages.Images.SetKeyName(3, "formdisabled16.gif")
        Me.imgImages.Images.SetKeyName(4, "report16.gif")
        Me.imgImages.Images.SetKeyName(5, "reportdisabled16.gif")
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(200, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 357)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvwMain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(203, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(445, 357)
        Me.Panel2.TabIndex = 2
        '
        'lvwMain
        '
        Me.lvwMain.AutoSizeColumnHeaders = True
        Me.lvwMain.ColorColumns = ""
        Me.lvwMain.ColorColumnWidth = 0.0R
        Me.lvwMain.ColumnsVisible = 1
        Me.lvwMain.DataSource = Nothing
        Me.lvwMain.DateColumns = ""
        Me.lvwMain.DateFormat = Nothing
        Me.lvwMain.DecimalColumns = ""
        Me.lvwMain.DecimalPlaces = 2
        Me.lvwMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwMain.FullRowSelect = True
        Me.lvwMain.GroupBrowse = False
        Me.lvwMain.HideSelection = False
        Me.lvwMain.Location = New System.Drawing.Point(0, 0)
        Me.lvwMain.MoneyColumns = ""
        Me.lvwMain.MultiSelect = False
        Me.lvwMain.MultiSelectSimple = False
        Me.lvwMain.Name = "lvwMain"
        Me.lvwMain.Navigator = False
        Me.lvwMain.NavigatorNode = Nothing
        Me.lvwMain.PercentColumns = ""
        Me.lvwMain.Size = New System.Drawing.Size(445, 357)
        Me.lvwMain.SmallImageList = Me.imgImages
        Me.lvwMain.TabIndex = 0
        Me.lvwMain.TimeColumns = ""
        Me.lvwMain.TimeFormat = Nothing
        Me.lvwMain.UseCompatibleStateImageBehavior = False
        Me.lvwMain.View = System.Windows.Forms.View.Details
        Me.lvwMain.WeekdayColumns = ""
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(648, 357)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(656, 391)
        Me.Name = "frmMain"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Main Menu"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
