<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptServiceOrderForm_Activity
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderForm_Activity))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtTimeStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtActivityDescription = New DataDynamics.ActiveReports.TextBox()
        Me.ghServiceOrder = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivityDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeStart, Me.txtTimeEnd, Me.txtActivityDescription})
        Me.Detail.Height = 0.1763889!
        Me.Detail.Name = "Detail"
        '
        'txtTimeStart
        '
        Me.txtTimeStart.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeStart.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeStart.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeStart.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeStart.CanShrink = True
        Me.txtTimeStart.DataField = "TimeStart"
        Me.txtTimeStart.DistinctField = Nothing
        Me.txtTimeStart.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeStart.Location = CType(resources.GetObject("txtTimeStart.Location"), System.Drawing.PointF)
        Me.txtTimeStart.Name = "txtTimeStart"
        Me.txtTimeStart.OutputFormat = Nothing
        Me.txtTimeStart.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtTimeStart.Text = "TimeStart"
        '
        'txtTimeEnd
        '
        Me.txtTimeEnd.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeEnd.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeEnd.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeEnd.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimeEnd.CanShrink = True
        Me.txtTimeEnd.DataField = "TimeEnd"
        Me.txtTimeEnd.DistinctField = Nothing
        Me.txtTimeEnd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeEnd.Location = CType(resources.GetObject("txtTimeEnd.Location"), System.Drawing.PointF)
        Me.txtTimeEnd.Name = "txtTimeEnd"
        Me.txtTimeEnd.OutputFormat = Nothing
        Me.txtTimeEnd.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtTimeEnd.Text = "TimeEnd"
        '
        'txtActivityDescription
        '
        Me.txtActivityDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActivityDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActivityDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActivityDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtActivityDescription.CanShrink = True
        Me.txtActivityDescription.DataField = "ActivityDescription"
        Me.txtActivityDescription.DistinctField = Nothing
        Me.txtActivityDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivityDescription.Location = CType(resources.GetObject("txtActivityDescription.Location"), System.Drawing.PointF)
        Me.txtActivityDescription.Name = "txtActivityDescription"
        Me.txtActivityDescription.OutputFormat = Nothing
        Me.txtActivityDescription.Size = New System.Drawing.SizeF(3.6875!, 0.1875!)
        Me.txtActivityDescription.Text = "ActivityDescription"
        '
        'ghServiceOrder
        '
        Me.ghServiceOrder.CanShrink = True
        Me.ghServiceOrder.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription})
        Me.ghServiceOrder.DataField = "SOID"
        Me.ghServiceOrder.Height = 0.21875!
        Me.ghServiceOrder.Name = "ghServiceOrder"
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.CanShrink = True
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.DistinctField = Nothing
        Me.txtCategoryDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategoryDescription.Location = CType(resources.GetObject("txtCategoryDescription.Location"), System.Drawing.PointF)
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.OutputFormat = Nothing
        Me.txtCategoryDescription.Size = New System.Drawing.SizeF(3.8125!, 0.1875!)
        Me.txtCategoryDescription.Text = "CategoryDescription"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptServiceOrderForm_Activity
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.020833!
        Me.Sections.Add(Me.ghServiceOrder)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivityDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


    Friend WithEvents ghServiceOrder As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtTimeStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtActivityDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
End Class
