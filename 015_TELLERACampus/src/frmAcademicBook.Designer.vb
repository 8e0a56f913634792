<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademicBook
	Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.bkBook = New TELLERA.Campus.AcademicBook()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'bkBook
        '
        Me.bkBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bkBook.Location = New System.Drawing.Point(0, 0)
        Me.bkBook.Name = "bkBook"
        Me.bkBook.Size = New System.Drawing.Size(784, 414)
        Me.bkBook.TabIndex = 0
        '
        'frmAcademicBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(784, 414)
        Me.Controls.Add(Me.bkBook)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(967, 448)
        Me.Name = "frmAcademicBook"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Academic Book"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents bkBook As TELLERA.Campus.AcademicBook

End Class
