<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResourceGroupBrowse
	Inherits TELLERA.Common.BaseObjects.BrowseForm

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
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
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourceGroupBrowse))
		Me.gbShow.SuspendLayout()
		Me.SuspendLayout()
		'
		'dgvBrowse
		'
		Me.dgvBrowse.ColumnsVisible = 2
		'
		'btnNew
		'
		Me.btnNew.Location = New System.Drawing.Point(432, 8)
		'
		'btnEdit
		'
		Me.btnEdit.Location = New System.Drawing.Point(432, 33)
		'
		'btnDelete
		'
		Me.btnDelete.Location = New System.Drawing.Point(432, 58)
		'
		'imgBrowse
		'
		Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgBrowse.Images.SetKeyName(0, "")
		'
		'btnPrint
		'
		Me.btnPrint.ImageList = Nothing
		Me.btnPrint.Location = New System.Drawing.Point(432, 83)
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(432, 382)
		Me.btnClose.TabIndex = 7
		'
		'gbShow
		'
		Me.gbShow.Location = New System.Drawing.Point(432, 109)
		Me.gbShow.TabIndex = 6
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'frmResourceGroupBrowse
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(512, 412)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(528, 448)
		Me.Name = "frmResourceGroupBrowse"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Selections"
		Me.gbShow.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
