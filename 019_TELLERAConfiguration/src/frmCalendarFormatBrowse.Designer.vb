Imports TELLERA.Common.BaseObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendarFormatBrowse
    Inherits BrowseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCalendarFormatBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(272, 83)
        Me.btnPrint.Name = "btnPrint"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
        '
        'chkInactive
        '
        Me.chkInactive.Name = "chkInactive"
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(272, 120)
        Me.gbShow.Name = "gbShow"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 322)
        Me.btnClose.Name = "btnClose"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(272, 58)
        Me.btnDelete.Name = "btnDelete"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(272, 33)
        Me.btnEdit.Name = "btnEdit"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(272, 8)
        Me.btnNew.Name = "btnNew"
        '
        'chkActive
        '
        Me.chkActive.Name = "chkActive"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'frmCalendarFormatBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmCalendarFormatBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Calendar Formats"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
