<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebRequestsQuestions
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptWebRequestsQuestions))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtAnswer = New DataDynamics.ActiveReports.TextBox
        Me.txtQuestion = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtAnswer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAnswer, Me.txtQuestion})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtAnswer
        '
        Me.txtAnswer.CanShrink = True
        Me.txtAnswer.DataField = "Answer"
        Me.txtAnswer.DistinctField = Nothing
        Me.txtAnswer.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAnswer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAnswer.Location = CType(resources.GetObject("txtAnswer.Location"), System.Drawing.PointF)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.OutputFormat = Nothing
        Me.txtAnswer.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtAnswer.Text = "Answer"
        '
        'txtQuestion
        '
        Me.txtQuestion.CanShrink = True
        Me.txtQuestion.DataField = "Question"
        Me.txtQuestion.DistinctField = Nothing
        Me.txtQuestion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtQuestion.Location = CType(resources.GetObject("txtQuestion.Location"), System.Drawing.PointF)
        Me.txtQuestion.Name = "txtQuestion"
        Me.txtQuestion.OutputFormat = Nothing
        Me.txtQuestion.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
        Me.txtQuestion.Text = "Question"
        '
        'rptWebRequestsQuestions
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 5.21875!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtAnswer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuestion, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtAnswer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuestion As DataDynamics.ActiveReports.TextBox
End Class
