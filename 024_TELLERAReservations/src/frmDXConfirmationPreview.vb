' The constructor stores the report and lays out the window, and Load, Print, Export and
' FormClosed all then use that one report field. The form owns the report once it is passed in:
' closing the window disposes it, so the caller must not use the report after the window closes.
Imports DevExpress.XtraReports.UI
Imports TELLERA.Common.BaseObjects

''' <summary>
''' Preview window of a DevExpress confirmation, invoice or e-mail history report: the report's
''' pages in a read-only text view, with Print and Export to PDF. The report is built on Load when
''' the caller has not already built it, and is disposed with the window.
''' </summary>
Public Class frmDXConfirmationPreview
    Inherits System.Windows.Forms.Form

    Private rptCurrentReport As XtraReport
    Private objReportSetup As ReportSetup

    Private WithEvents tlsPreview As New System.Windows.Forms.ToolStrip
    Private WithEvents btnPrint As New System.Windows.Forms.ToolStripButton("Print")
    Private WithEvents btnExport As New System.Windows.Forms.ToolStripButton("Export to PDF")
    Private WithEvents txtPages As New System.Windows.Forms.RichTextBox

    Public Sub New(ByVal rptReport As XtraReport, ByVal strTitle As String)
        MyBase.New()
        rptCurrentReport = rptReport
        Me.Text = strTitle
        Me.Size = New System.Drawing.Size(800, 700)
        txtPages.ReadOnly = True
        txtPages.Dock = DockStyle.Fill
        txtPages.Font = New System.Drawing.Font("Courier New", 9.0!)
        tlsPreview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {btnPrint, btnExport})
        ' The text box is added before the tool strip, so the tool strip is docked first at the
        ' top and the fill-docked text box takes only the space left below it.
        Me.Controls.Add(txtPages)
        Me.Controls.Add(tlsPreview)
    End Sub

    ''' <summary>
    ''' The setup the report came from, when there is one.
    ''' </summary>
    Public Property ReportSetup() As ReportSetup
        Get
            Return objReportSetup
        End Get
        Set(ByVal Value As ReportSetup)
            objReportSetup = Value
        End Set
    End Property

    Private Sub frmDXConfirmationPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If rptCurrentReport.Pages.Count = 0 Then rptCurrentReport.CreateDocument()
            Dim sb As New System.Text.StringBuilder
            For Each pg As DevExpress.XtraPrinting.Page In rptCurrentReport.Pages
                ' A blank line, a line of 80 dashes and another blank line go before every page
                ' except the first, so three pages get two separators.
                If sb.Length > 0 Then sb.AppendLine().AppendLine(New String("-"c, 80)).AppendLine()
                sb.Append(pg.Text)
            Next
            txtPages.Text = sb.ToString
        Catch ex As Exception
            ' If page generation fails, the exception is handled here and the text box keeps its
            ' earlier text, which is empty on first load.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            XtraReportExtensions.PrintDialog(rptCurrentReport)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Using dlg As New SaveFileDialog
                dlg.Filter = "PDF (*.pdf)|*.pdf"
                ' The suggested file name is the window title passed through
                ' RemoveFileNameSpecialCharacters, with .pdf added.
                dlg.FileName = RemoveFileNameSpecialCharacters(Me.Text) & ".pdf"
                ' Cancelling the dialog writes no file.
                If dlg.ShowDialog(Me) = DialogResult.OK Then rptCurrentReport.ExportToPdf(dlg.FileName)
            End Using
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmDXConfirmationPreview_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The null check and the reset to Nothing make the report be disposed at most once.
        If rptCurrentReport IsNot Nothing Then
            rptCurrentReport.Dispose()
            rptCurrentReport = Nothing
        End If
    End Sub
End Class
