' Prints one Description value per detail row in a 2.5-inch-wide text box, using an 8pt designer
' style. If the caller sets UseCalendarStyle to True before the report formats its rows, each
' row's font and colour are rebuilt from that row's FontName, FontSize, Bold, Italic, Underline,
' Strikeout and ForeColor fields. Exceptions raised while formatting a row are caught and passed
' to ErrorHandler.
Imports TELLERA.Common.Globals

Public Class rptHolidays

    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (Components Is Nothing) Then
				Components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private WithEvents Detail As DataDynamics.ActiveReports.Detail

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptHolidays))
		Me.Detail = New DataDynamics.ActiveReports.Detail()
		Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
		CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription})
		Me.Detail.Height = 0.1659722!
		Me.Detail.Name = "Detail"
		Me.txtDescription.Border.BottomColor = System.Drawing.Color.Black
		Me.txtDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtDescription.Border.LeftColor = System.Drawing.Color.Black
		Me.txtDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtDescription.Border.RightColor = System.Drawing.Color.Black
		Me.txtDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtDescription.Border.TopColor = System.Drawing.Color.Black
		Me.txtDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtDescription.DataField = "Description"
		Me.txtDescription.Height = 0.166!
		Me.txtDescription.Left = 0!
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Style = "ddo-char-set: 0; font-size: 8pt; "
		Me.txtDescription.Text = "Description"
		Me.txtDescription.Top = 0!
		Me.txtDescription.Width = 2.5!
		Me.MasterReport = False
		Me.PageSettings.PaperHeight = 11!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 2.5!
		Me.Sections.Add(Me.Detail)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
				"; font-size: 10pt; color: Black; ", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
		CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

	Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
#End Region

	''' <summary>
	''' Defaults to False, so rows keep the designer style unless the setter is called.
	''' </summary>
	Private blnUseCalendarStyles As Boolean

	Public WriteOnly Property UseCalendarStyle() As Boolean
		Set(ByVal Value As Boolean)
			blnUseCalendarStyles = Value
		End Set
	End Property

	''' <summary>
	''' Runs before each detail row is rendered, so the Fields values read here belong to the
	''' current row.
	''' </summary>
	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		Try
			If blnUseCalendarStyles Then
				' GetFontStyle combines the four Boolean fields into the style for the new font.
				Dim fntHoliday As Font = New Font(Me.Fields("FontName").Value.ToString, _
					CType(Me.Fields("FontSize").Value, Single), GetFontStyle(CType(Fields("Bold").Value, Boolean), CType(Fields("Italic").Value, Boolean), _
					CType(Fields("Underline").Value, Boolean), CType(Fields("Strikeout").Value, Boolean)))
				Dim clrHoliday As Color = Color.FromName(CType(Me.Fields("ForeColor").Value, String))

				Me.txtDescription.Font = fntHoliday
				Me.txtDescription.ForeColor = clrHoliday

				fntHoliday.Dispose()
				fntHoliday = Nothing
				clrHoliday = Nothing
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

End Class
