<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseTypeBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose( _
       ByVal Disposing As Boolean)

        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try

    End Sub

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourseTypeBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'frmCourseTypeBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 357)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmCourseTypeBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Course Types"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
