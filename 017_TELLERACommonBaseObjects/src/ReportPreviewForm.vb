' Shows an ActiveReports report in a viewer and reshapes the viewer's toolbar with added Email and
' Export buttons. The constructor stores the report, Load binds and runs it, and the first
' Activated event appends the pages of any merge reports. ToolClick sends Email to the MDI parent
' form and writes Export to one of six formats picked in a save dialog. FormClosing disposes the
' main report and any reports left in the merge list.
Option Explicit On 

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports.Toolbar
Imports DataDynamics.ActiveReports.Viewer
Imports TELLERA.Common.Globals

Public Class ReportPreviewForm

    ''' <summary>
    ''' Used by Load to switch the viewer's redraw off while the toolbar and document are set up,
    ''' and back on afterwards.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    Public Sub New(ByVal rptReport As ActiveReport)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Load and FormClosing dereference this field without a check, so a report must be passed
        ' in.
        rptCurrentReport = rptReport

    End Sub

    Private rptCurrentReport As ActiveReport
    ''' <summary>
    ''' Reports whose pages are appended after the main report on first activation.
    ''' </summary>
    Private grptMergeReports As New List(Of ActiveReport)
    Private objReportSetup As ReportSetup

#Region " Public Properties "

    Public Property ReportSetup() As ReportSetup
        Get
            ReportSetup = objReportSetup
        End Get
        Set(ByVal Value As ReportSetup)
            objReportSetup = Value
        End Set
    End Property

    Public Property MergeReports() As List(Of ActiveReport)
        Get
            Return grptMergeReports
        End Get
        Set(ByVal Value As List(Of ActiveReport))
            grptMergeReports = Value
        End Set
    End Property

#End Region

#Region " Form Events "

    Private Sub ReportPreviewForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            rptCurrentReport.Dispose()
            rptCurrentReport = Nothing
            For Each rpt As ActiveReport In grptMergeReports
                rpt.Dispose()
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' ToolClick compares e.Tool.Id with these values to recognise the two buttons that Load adds.
    ''' </summary>
    Private Enum ToolID
        Email = 300
        Export = 301
    End Enum

    Private Sub ReportPreviewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' WM_SETREDRAW, where a wParam of 0 suspends painting of the window and 1 resumes it.
        Const WM_SETREDRAW As Int32 = 11
        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            'setting off redraw
            SendMessage(Me.vwrReport.Handle, WM_SETREDRAW, 0, 0)

            ' The cast to Object makes the ReportName lookup late-bound, resolved at run time on
            ' the report's actual class; if that lookup fails, ErrorHandler receives the
            ' exception.
            Text = CType(rptCurrentReport, Object).ReportName
            dlgSave.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
            ' Tools are removed from the highest index down, so each removal leaves the lower
            ' indices still to be removed where they were.
            vwrReport.Toolbar.Tools.RemoveAt(21)
            vwrReport.Toolbar.Tools.RemoveAt(20)
            vwrReport.Toolbar.Tools.RemoveAt(19)
            Dim btnTool As New DataDynamics.ActiveReports.Toolbar.Button
            btnTool.Caption = "Email"
            btnTool.ToolTip = "Email"
            btnTool.ButtonStyle = 1

            btnTool.Id = Convert.ToInt64(ToolID.Email)
            ' Enabled only when email is switched on in the settings and the user has at least one
            ' mail route: one of the two client flags or a non-empty SMTP server.
            btnTool.Enabled = (Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty))
            ' Email goes in at 2, a separator at 3, Export at 4 and a separator at 5, so the tool
            ' that was at index 2 is now at 6 and is relabelled Print below.
            vwrReport.Toolbar.Tools.Insert(2, btnTool)
            Dim sepTool As New Separator()
            vwrReport.Toolbar.Tools.Insert(3, sepTool)

            btnTool = New DataDynamics.ActiveReports.Toolbar.Button
            btnTool.Caption = "Export"
            btnTool.ToolTip = "Export"
            btnTool.ButtonStyle = 1
            btnTool.Id = Convert.ToInt64(ToolID.Export)
            vwrReport.Toolbar.Tools.Insert(4, btnTool)
            sepTool = New Separator()
            vwrReport.Toolbar.Tools.Insert(5, sepTool)
            btnTool = CType(vwrReport.Toolbar.Tools(6), DataDynamics.ActiveReports.Toolbar.Button)
            btnTool.Caption = "Print"

            ' The viewer is bound to the report's document before Run fills it.
            vwrReport.Document = rptCurrentReport.Document
            rptCurrentReport.Run()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' In Finally, so redraw comes back on even when loading fails; Invalidate(True) then
            ' repaints the form and its child controls.
            SendMessage(Me.vwrReport.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Sub vwrReport_ToolClick(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles vwrReport.ToolClick
        Try

            If e.Tool.Id = Convert.ToInt64(ToolID.Email) Then
                ' If this form has no MDI parent, the cast yields Nothing and the call raises an
                ' error that ErrorHandler reports.
                CType(Me.MdiParent, BaseForm).EmailReport(rptCurrentReport, objReportSetup)
            ElseIf e.Tool.Id = Convert.ToInt64(ToolID.Export) Then
                Dim blnResult As Boolean
                ' The suggested file name is the window title, which Load set to the report name.
                dlgSave.FileName = RemoveFileNameSpecialCharacters(Text)
                If dlgSave.ShowDialog(Me.MdiParent) <> Windows.Forms.DialogResult.Cancel Then
                    ' Filter indexes 1 to 6 map to PDF, RTF, HTML, XLS, text and TIFF, so they
                    ' must follow the order of the dialog's filter list. A missing extension is
                    ' appended: "Sales" with index 1 becomes "Sales.pdf". The EndsWith checks are
                    ' case-sensitive, so "Sales.PDF" becomes "Sales.PDF.pdf".
                    Select Case dlgSave.FilterIndex
                        Case 1
                            If Not dlgSave.FileName.EndsWith(".pdf") Then dlgSave.FileName = dlgSave.FileName & ".pdf"
                            PdfExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                        Case 2
                            If Not dlgSave.FileName.EndsWith(".rtf") Then dlgSave.FileName = dlgSave.FileName & ".rtf"
                            RtfExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                        Case 3
                            If Not dlgSave.FileName.EndsWith(".html") AndAlso Not dlgSave.FileName.EndsWith(".htm") Then
                                dlgSave.FileName = dlgSave.FileName & ".html"
                            End If
                            HtmlExport.OutputType = CType(1, DataDynamics.ActiveReports.Export.Html.HtmlOutputType)
                            HtmlExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                        Case 4
                            If Not dlgSave.FileName.EndsWith(".xls") Then dlgSave.FileName = dlgSave.FileName & ".xls"
                            XlsExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                        Case 5
                            If Not dlgSave.FileName.EndsWith(".txt") Then dlgSave.FileName = dlgSave.FileName & ".txt"
                            TextExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                        Case 6
                            If Not dlgSave.FileName.EndsWith(".tiff") Then dlgSave.FileName = dlgSave.FileName & ".tiff"
                            TiffExport.Export(rptCurrentReport.Document, dlgSave.FileName)
                            blnResult = True
                    End Select

                    ' blnResult stays False only when the filter index falls outside 1 to 6, and
                    ' that case is raised as an export error.
                    If blnResult Then
                        If MessageBox.Show("Export Successful. Do you wish to preview the exported file?", "Export Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            ' Opens the exported file with the program the shell associates with
                            ' its extension.
                            System.Diagnostics.Process.Start(dlgSave.FileName)
                        End If
                    Else
                        Throw New Exception("Unknown Error. File export was unsuccessful.", Variables.TELLERAException)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form; other keys go to the base dialog-key processing.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            'if the escape key is pressed close the review window
            If keyData = System.Windows.Forms.Keys.Escape Then
                Me.Close()
                ' Returning True marks Escape as handled, so the base processing is skipped for
                ' it.
                Return True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub ReportPreviewForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Static keeps its value between calls, so the body runs on the first activation only.
        Static blnRun As Boolean
        Try
            If blnRun Then Return
            blnRun = True
            ' When the form still has its 728x460 size and the primary screen is wider than 800
            ' pixels, it grows to 908x660. It moves up 100 and left 90, half of each increase, so
            ' the centre stays where it was.
            If Me.Width = 728 AndAlso Me.Height = 460 Then
                If Screen.PrimaryScreen.Bounds.Width > 800 Then
                    Me.Top = Me.Top - 100
                    Me.Left = Me.Left - 90
                    Me.Width = Me.Width + 180
                    Me.Height = Me.Height + 200
                End If
            End If
            If grptMergeReports.Count > 0 Then
                For Each rpt As ActiveReport In grptMergeReports
                    ' Each merged report takes the main report's margins and paper kind before it
                    ' runs, so its appended pages have the same layout.
                    rpt.PageSettings.Margins = rptCurrentReport.PageSettings.Margins
                    rpt.PageSettings.PaperKind = rptCurrentReport.PageSettings.PaperKind
                    rpt.Run()
                    vwrReport.Document.Pages.AddRange(rpt.Document.Pages)
                Next
                If grptMergeReports.Count > 0 Then
                    ' The viewer's page counter was set before the merged pages were added, so it
                    ' is rewritten by reaching into the viewer's nested controls. For example, 3
                    ' main pages plus 2 merged pages gives "1/5".
                    vwrReport.Controls(2).Controls(1).Text = "1/" & CStr(vwrReport.Document.Pages.Count)
                End If
                grptMergeReports.Clear()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
