Partial Class ReportPreviewForm
    Inherits GenericForm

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
    Friend WithEvents vwrReport As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TiffExport As DataDynamics.ActiveReports.Export.Tiff.TiffExport
    Friend WithEvents PdfExport As DataDynamics.ActiveReports.Export.Pdf.PdfExport
    Friend WithEvents XlsExport As DataDynamics.ActiveReports.Export.Xls.XlsExport
    Friend WithEvents RtfExport As DataDynamics.ActiveReports.Export.Rtf.RtfExport
    Friend WithEvents TextExport As DataDynamics.ActiveReports.Export.Text.TextExport
    Friend WithEvents HtmlExport As DataDynamics.ActiveReports.Export.Html.HtmlExport
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportPreviewForm))
        Me.vwrReport = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.TiffExport = New DataDynamics.ActiveReports.Export.Tiff.TiffExport()
        Me.PdfExport = New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
        Me.XlsExport = New DataDynamics.ActiveReports.Export.Xls.XlsExport()
        Me.RtfExport = New DataDynamics.ActiveReports.Export.Rtf.RtfExport()
        Me.TextExport = New DataDynamics.ActiveReports.Export.Text.TextExport()
        Me.HtmlExport = New DataDynamics.ActiveReports.Export.Html.HtmlExport()
        Me.SuspendLayout()
        '
        'vwrReport
        '
        Me.vwrReport.BackColor = System.Drawing.SystemColors.Control
        Me.vwrReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vwrReport.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.vwrReport.Location = New System.Drawing.Point(0, 0)
        Me.vwrReport.Name = "vwrReport"
        Me.vwrReport.ReportViewer.CurrentPage = 0
        Me.vwrReport.ReportViewer.MultiplePageCols = 3
        Me.vwrReport.ReportViewer.MultiplePageRows = 2
        Me.vwrReport.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.vwrReport.Size = New System.Drawing.Size(720, 426)
        Me.vwrReport.TabIndex = 0
        Me.vwrReport.TableOfContents.Text = "Contents"
        Me.vwrReport.TableOfContents.Width = 200
        Me.vwrReport.TabTitleLength = 35
        Me.vwrReport.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "Adobe (*.pdf)|*.pdf|Microsoft Word Rich Text File (*.rtf)|*.rtf|HTML (*.html)|*.ht" & "ml|Microsoft Excel Workbook (*.xls)|*.xls|Text File (*.txt)|*.txt|Picture (*.tif" & "f)|*.tiff"
        Me.dlgSave.RestoreDirectory = True
        Me.dlgSave.Title = "Save As"
        '
        'XlsExport
        '
        Me.XlsExport.RemoveVerticalSpace = True
        Me.XlsExport.Tweak = 0
        Me.XlsExport.UseCellMerging = True
        '
        'RtfExport
        '
        Me.RtfExport.EnableShapes = False
        '
        'TextExport
        '
        Me.TextExport.Encoding = CType(resources.GetObject("TextExport.Encoding"), System.Text.Encoding)
        '
        'ReportPreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(720, 426)
        Me.Controls.Add(Me.vwrReport)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(664, 344)
        Me.Name = "ReportPreviewForm"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub

End Class
