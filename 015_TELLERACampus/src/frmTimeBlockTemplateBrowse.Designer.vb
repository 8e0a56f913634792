<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeBlockTemplateBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeBlockTemplateBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 2
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(316, 8)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(316, 33)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 58)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(316, 83)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(316, 329)
        Me.btnClose.TabIndex = 9
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(316, 154)
        Me.gbShow.TabIndex = 8
        '
        'frmTimeBlockTemplateBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(396, 357)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.HideViewOptions = True
        Me.Name = "frmTimeBlockTemplateBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Time Block Templates"
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
