' An ActiveReports sub-report that lays out six text boxes in a single Detail band and prints
' values a caller pushes in through write-only properties. Data flows one way: each property
' setter overwrites one box's Text. Later, the Detail band's Format event reads those same boxes
' and flags the blank ones as shrinkable. The setters must therefore run before the report runs,
' because Format sees only the text the boxes hold at that moment. Box positions are loaded from
' the class's resources, not set in code.
Option Strict On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Configuration
Imports TELLERA.Common.DataAccess

Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

''' <summary>
''' Sub-report that prints a booking group's name and address lines. The Detail band can shrink, and
''' Detail_Format lets any empty box shrink, so blank lines give up their height.
''' </summary>
Public Class rptReservationSummaryGroupHeader


    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is disposed only when disposing is True, while the base Dispose runs in both
        ' cases.
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptReservationSummaryGroupHeader))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtState = New DataDynamics.ActiveReports.TextBox()
        Me.txtZipCode = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGroupName, Me.txtAddress1, Me.txtAddress2, Me.txtCity, Me.txtState, Me.txtZipCode})
        Me.Detail.Height = 0.75!
        Me.Detail.Name = "Detail"
        '
        'txtGroupName
        '
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtAddress1
        '
        Me.txtAddress1.DistinctField = Nothing
        Me.txtAddress1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAddress1.Location = CType(resources.GetObject("txtAddress1.Location"), System.Drawing.PointF)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.OutputFormat = Nothing
        Me.txtAddress1.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
        Me.txtAddress1.Text = "Address1"
        '
        'txtAddress2
        '
        Me.txtAddress2.DistinctField = Nothing
        Me.txtAddress2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAddress2.Location = CType(resources.GetObject("txtAddress2.Location"), System.Drawing.PointF)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.OutputFormat = Nothing
        Me.txtAddress2.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
        Me.txtAddress2.Text = "Address2"
        '
        'txtCity
        '
        Me.txtCity.DistinctField = Nothing
        Me.txtCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCity.Location = CType(resources.GetObject("txtCity.Location"), System.Drawing.PointF)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.OutputFormat = Nothing
        Me.txtCity.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
        Me.txtCity.Text = "City"
        '
        'txtState
        '
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"), System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtState.Text = "State"
        '
        'txtZipCode
        '
        Me.txtZipCode.DistinctField = Nothing
        Me.txtZipCode.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtZipCode.Location = CType(resources.GetObject("txtZipCode.Location"), System.Drawing.PointF)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.OutputFormat = Nothing
        Me.txtZipCode.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtZipCode.Text = "ZipCode"
        '
        'rptReservationSummaryGroupHeader
        '
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 2.8125!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' These six fields are the only state that the setters and Detail_Format share.
    ''' </summary>
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtZipCode As DataDynamics.ActiveReports.TextBox

#End Region

    ''' <summary>
    ''' Set every property before the report runs, even to an empty string. A box left unset keeps
    ''' its designer text, such as "GroupName", which is not empty and so prints.
    ''' </summary>
    WriteOnly Property GroupName() As String
        Set(ByVal Value As String)
            txtGroupName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The remaining setters follow the same pattern, each writing only to its own box.
    ''' </summary>
    WriteOnly Property GroupAddress1() As String
        Set(ByVal Value As String)
            txtAddress1.Text = Value
        End Set
    End Property

    WriteOnly Property GroupAddress2() As String
        Set(ByVal Value As String)
            txtAddress2.Text = Value
        End Set
    End Property

    WriteOnly Property GroupCity() As String
        Set(ByVal Value As String)
            txtCity.Text = Value
        End Set
    End Property

    WriteOnly Property GroupState() As String
        Set(ByVal Value As String)
            txtState.Text = Value
        End Set
    End Property

    WriteOnly Property GroupZipCode() As String
        Set(ByVal Value As String)
            txtZipCode.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Each empty box is marked shrinkable so its 0.1875-inch line can collapse. VB's string =
    ''' treats Nothing like String.Empty, so a Nothing value collapses too. Text of only spaces is
    ''' not empty and keeps its line.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' The band is 0.75 inch tall and each box 0.1875 inch, so four full-width lines fit.
            ' The City, State and ZipCode widths of 1.4375, 0.375 and 1.0 sum to 2.8125, the same
            ' as PrintWidth.
            If txtGroupName.Text = String.Empty Then
                ' CanShrink is never reset to False here, so a box flagged once stays shrinkable
                ' if Format fires again on this instance.
                txtGroupName.CanShrink = True
            End If

            If txtAddress1.Text = String.Empty Then
                txtAddress1.CanShrink = True
            End If

            If txtAddress2.Text = String.Empty Then
                txtAddress2.CanShrink = True
            End If

            If txtCity.Text = String.Empty Then
                txtCity.CanShrink = True
            End If

            If txtState.Text = String.Empty Then
                txtState.CanShrink = True
            End If

            If txtZipCode.Text = String.Empty Then
                txtZipCode.CanShrink = True
            End If
        Catch ex As Exception
            ' Errors go to ErrorHandler instead of escaping the Format event.
            ErrorHandler(ex)
        End Try
    End Sub

End Class
