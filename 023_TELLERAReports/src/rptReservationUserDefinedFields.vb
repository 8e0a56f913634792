' An ActiveReports subreport that prints one row per record, with its Field and Value columns side
' by side in a shrinkable detail band 3.5 inches wide. As each row is formatted, a value whose
' FieldType is 2 and which parses as a date is reprinted in the user's short date-plus-day format,
' while all other values print as bound.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Configuration
Imports TELLERA.Common.DataAccess

Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Public Class rptReservationUserDefinedFields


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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptReservationUserDefinedFields))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtField = New DataDynamics.ActiveReports.TextBox()
        Me.txtValue = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField, Me.txtValue})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtField
        '
        Me.txtField.DataField = "Field"
        Me.txtField.DistinctField = Nothing
        Me.txtField.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtField.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtField.Location = CType(resources.GetObject("txtField.Location"), System.Drawing.PointF)
        Me.txtField.Name = "txtField"
        Me.txtField.OutputFormat = Nothing
        Me.txtField.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.txtField.Text = "Field"
        '
        'txtValue
        '
        Me.txtValue.DataField = "Value"
        Me.txtValue.DistinctField = Nothing
        Me.txtValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtValue.Location = CType(resources.GetObject("txtValue.Location"), System.Drawing.PointF)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.OutputFormat = Nothing
        Me.txtValue.Size = New System.Drawing.SizeF(1.875!, 0.1875!)
        Me.txtValue.Text = "Value"
        '
        'rptReservationUserDefinedFields
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 3.5!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox

#End Region

    ''' <summary>
    ''' Runs for each detail row after the bound fields are filled and before the row renders, so
    ''' setting txtValue.Text here replaces the bound text.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' Empty or unparseable values keep their raw text; for example, "abc" with FieldType 2
            ' prints unchanged.
            If CInt(Fields.Item("FieldType").Value) = 2 _
            AndAlso Not Fields.Item("Value").Value = String.Empty _
            AndAlso IsDate(Fields.Item("Value").Value) Then
                txtValue.Text = Format(CDate(Fields.Item("Value").Value), _
                TELLERAUser.FormatDateShortPlusDay)
            End If
        Catch ex As Exception
            ' A missing or non-numeric FieldType makes CInt throw, and the exception goes to
            ' ErrorHandler instead of leaving the format event.
            ErrorHandler(ex)
        End Try
    End Sub

End Class
