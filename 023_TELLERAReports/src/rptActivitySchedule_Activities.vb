''' <summary>
''' Lays out a subreport that groups rows by CategoryID, printing the Category name once in each
''' group header and each row's TimeStart, TimeEnd and TempResourceDescription in the detail band.
''' The group footer is zero height, so groups follow one another with no trailer. The two time
''' boxes take their format from the current user when the report starts.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptActivitySchedule_Activities
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptActivitySchedule_Activities))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghCategoryID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfCategoryID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
        Me.txtStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtTempResourceDescription = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtStart, Me.txtEnd, Me.txtTempResourceDescription})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'ghCategoryID
        '
        Me.ghCategoryID.CanShrink = True
        Me.ghCategoryID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
        Me.ghCategoryID.DataField = "CategoryID"
        Me.ghCategoryID.Height = 0.2076389!
        Me.ghCategoryID.Name = "ghCategoryID"
        '
        'gfCategoryID
        '
        Me.gfCategoryID.CanShrink = True
        Me.gfCategoryID.Height = 0.0!
        Me.gfCategoryID.Name = "gfCategoryID"
        '
        'txtCategory
        '
        Me.txtCategory.CanShrink = True
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.DistinctField = Nothing
        Me.txtCategory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCategory.Location = CType(resources.GetObject("txtCategory.Location"), System.Drawing.PointF)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.OutputFormat = Nothing
        Me.txtCategory.Size = New System.Drawing.SizeF(3.75!, 0.1875!)
        Me.txtCategory.Text = "Category"
        '
        'txtStart
        '
        Me.txtStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtStart.CanShrink = True
        Me.txtStart.DataField = "TimeStart"
        Me.txtStart.DistinctField = Nothing
        Me.txtStart.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtStart.Location = CType(resources.GetObject("txtStart.Location"), System.Drawing.PointF)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.OutputFormat = Nothing
        Me.txtStart.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtStart.Text = "TimeStart"
        '
        'txtEnd
        '
        Me.txtEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtEnd.CanShrink = True
        Me.txtEnd.DataField = "TimeEnd"
        Me.txtEnd.DistinctField = Nothing
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEnd.Location = CType(resources.GetObject("txtEnd.Location"), System.Drawing.PointF)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.OutputFormat = Nothing
        Me.txtEnd.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtEnd.Text = "TimeEnd"
        '
        'txtTempResourceDescription
        '
        Me.txtTempResourceDescription.CanShrink = True
        Me.txtTempResourceDescription.DataField = "TempResourceDescription"
        Me.txtTempResourceDescription.DistinctField = Nothing
        Me.txtTempResourceDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTempResourceDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTempResourceDescription.Location = CType(resources.GetObject("txtTempResourceDescription.Location"), System.Drawing.PointF)
        Me.txtTempResourceDescription.Name = "txtTempResourceDescription"
        Me.txtTempResourceDescription.OutputFormat = Nothing
        Me.txtTempResourceDescription.Size = New System.Drawing.SizeF(3.333333!, 0.1875!)
        Me.txtTempResourceDescription.Text = "TempResourceDescription"
        '
        'rptActivitySchedule_Activities
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.989583!
        Me.Sections.Add(Me.ghCategoryID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfCategoryID)
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' A new group starts whenever CategoryID changes between consecutive rows, so unsorted data
    ''' can repeat a category header.
    ''' </summary>
    Friend WithEvents ghCategoryID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfCategoryID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTempResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox

    Private Sub rptActivitySchedule_Activities_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Applied at ReportStart, before any row is formatted, so each run uses the signed-in
            ' user's time format. The designer leaves OutputFormat as Nothing.
            txtStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
        Catch ex As Exception
            ' Errors are reported, not rethrown, so the report still prints, with the times left
            ' unformatted.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
